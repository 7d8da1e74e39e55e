' Holds branch tables for several four-digit institution codes between 1221 and 1242, one private
' function per code. Each function builds a flat string array: the four-digit code first, then a
' half-width katakana reading and a kanji name for the institution, then one triple per branch of
' three-digit branch code, half-width reading and kanji name. It passes the requested branch code
' and that array to bankSub and returns bankSub's result unchanged, so lookup behaviour, including
' the result for an unknown branch code, is decided there. The arrays are local, rebuilt on each
' call, and no state is shared between the functions.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Branch codes here are three-character, zero-padded strings such as "001" and "113". The
    ''' institution's own entry fills the first three slots, so branch entry k (counting from 0) has
    ''' its code at index 3+3k, its reading at 4+3k and its kanji name at 5+3k.
    ''' </summary>
    Private Function bankListProc1221(ByVal i支店コード As String) As String
        ' The 24 branches are numbered in two blocks, 001 to 016 and 101 to 113, with 010, 011,
        ' 103, 108 and 110 absent. That gives 3 + 24×3 = 75 elements, last index 74. Codes are in
        ' ascending order in every table in this file. Any added branch must supply all three
        ' strings, or every later triple shifts out of step.
        Dim bankCodeList() As String = {"1221", _
                                        "ｱｼｶｶﾞｵﾔﾏｼﾝｷﾝ", "足利小山信金", _
                                        "001", "ﾎﾝﾃﾝ", "本店", _
                                        "002", "ﾊｼﾞｶ", "葉鹿", _
                                        "003", "ﾔﾜﾀ", "八幡", _
                                        "004", "ﾌｸｲ", "福居", _
                                        "005", "ｽｹﾄﾞ", "助戸", _
                                        "006", "ﾄﾐﾀ", "富田", _
                                        "007", "ﾐﾅﾐ", "南", _
                                        "008", "ﾔﾏﾏｴ", "山前", _
                                        "009", "ｷﾀ", "北", _
                                        "012", "ｹﾉ", "毛野", _
                                        "013", "ｵｳﾗ", "邑楽", _
                                        "014", "ﾆﾗｶﾞﾜ", "韮川", _
                                        "015", "ｵﾏﾀ", "小俣", _
                                        "016", "ｵｵｲｽﾞﾐ", "大泉", _
                                        "101", "ｵﾔﾏ", "小山営業部", _
                                        "102", "ﾏﾏﾀﾞ", "間々田", _
                                        "104", "ｴｷﾋｶﾞｼ", "駅東", _
                                        "105", "ﾉｷﾞ", "野木", _
                                        "106", "ｺｶﾞﾈｲ", "小金井", _
                                        "107", "ｼﾞﾖｳﾅﾝ", "城南", _
                                        "109", "ｼﾞﾖｳﾄｳ", "城東", _
                                        "111", "ｱﾜﾉﾐﾔ", "粟宮", _
                                        "112", "ｲｼﾊﾞｼ", "石橋", _
                                        "113", "ﾄﾁｷﾞｵﾛｼｾﾝﾀ-", "栃木卸センター"}
        ' The array is rebuilt on every call, and whatever bankSub produces for this code and
        ' table is returned as is.
        Return bankSub(i支店コード, bankCodeList)
    End Function


    ''' <summary>
    ''' Handles code 1222. In every function here, the leading array element repeats the number in
    ''' the function's name.
    ''' </summary>
    Private Function bankListProc1222(ByVal i支店コード As String) As String
        ' The 22 branches run from 001 to 025, skipping 005, 014 and 019, so the array has 3 + 66
        ' = 69 elements. Kanji names are not unique across tables: 間々田 is 102 under 1221 but 015
        ' here. A branch name alone does not pick out a branch without the institution code.
        Dim bankCodeList() As String = {"1222", _
                                        "ﾄﾁｷﾞｼﾝｷﾝ", "栃木信金", _
                                        "001", "ﾎﾝﾃﾝ", "本店", _
                                        "002", "ｵｵﾋﾗﾏﾁ", "大平町", _
                                        "003", "ﾌｼﾞｵｶ", "藤岡", _
                                        "004", "ｲﾜﾌﾈ", "岩舟", _
                                        "006", "ｵﾓｲｶﾞﾜ", "思川", _
                                        "007", "ｴｷﾏｴ", "駅前", _
                                        "008", "ﾆｼ", "西", _
                                        "009", "ﾂｶﾞ", "都賀", _
                                        "010", "ｵｵﾋﾗﾐﾅﾐ", "大平南", _
                                        "011", "ｵﾓﾁﾔﾉﾏﾁ", "おもちゃのまち", _
                                        "012", "ｶﾜﾗﾀﾞ", "川原田", _
                                        "013", "ﾋｶﾞｼ", "東", _
                                        "015", "ﾏﾏﾀﾞ", "間々田", _
                                        "016", "ﾊｺﾉﾓﾘ", "箱森", _
                                        "017", "ｻﾉﾐﾅﾐ", "佐野南", _
                                        "018", "ﾐﾌﾞ", "壬生", _
                                        "020", "ｳﾂﾉﾐﾔ", "宇都宮営業部", _
                                        "021", "ﾊﾞﾊﾞﾄﾞｵﾘ", "馬場通り", _
                                        "022", "ｻｸﾗﾄﾞｵﾘ", "桜通り", _
                                        "023", "ﾀｷﾔﾁﾖｳ", "滝谷町", _
                                        "024", "ｴｿｼﾞﾏ", "江曽島", _
                                        "025", "ｽｽﾞﾒﾉﾐﾔ", "雀宮"}
        Return bankSub(i支店コード, bankCodeList)
    End Function


    ''' <summary>
    ''' Handles code 1223.
    ''' </summary>
    Private Function bankListProc1223(ByVal i支店コード As String) As String
        ' The 13 branches give 3 + 39 = 42 elements. Codes run 001 to 006, then 008, 009, 011 and
        ' 015 to 018. Readings are written with full-size kana where small kana would be written,
        ' as in ﾐﾄﾞﾘﾁﾖｳ, so text using a small ョ will not equal the stored reading.
        Dim bankCodeList() As String = {"1223", _
                                        "ｶﾇﾏｿｳｺﾞｼﾝｷﾝ", "鹿沼相互信金", _
                                        "001", "ﾎﾝﾃﾝ", "本店", _
                                        "002", "ｱﾜﾉ", "粟野", _
                                        "003", "ｶﾅｻｷ", "金崎", _
                                        "004", "ｴｷﾏｴ", "駅前", _
                                        "005", "ﾐﾅﾐ", "南", _
                                        "006", "ﾅｶﾏﾁ", "仲町", _
                                        "008", "ｳﾂﾉﾐﾔ", "宇都宮", _
                                        "009", "ﾐﾄﾞﾘﾁﾖｳ", "緑町", _
                                        "011", "ﾆｼ", "西", _
                                        "015", "ﾋｶﾞｼ", "東", _
                                        "016", "ｷﾀ", "北", _
                                        "017", "ｲﾏｲﾁ", "今市", _
                                        "018", "ﾄﾏﾂﾘ", "戸祭"}
        Return bankSub(i支店コード, bankCodeList)
    End Function


    ''' <summary>
    ''' This is the smallest table in the file: 8 branches and 27 elements. Codes are 001, 003 and
    ''' 005 to 010, so 002 and 004 have no entry in this array.
    ''' </summary>
    Private Function bankListProc1224(ByVal i支店コード As String) As String
        Dim bankCodeList() As String = {"1224", _
                                        "ｻﾉｼﾝｷﾝ", "佐野信金", _
                                        "001", "ﾎﾝﾃﾝ", "本店", _
                                        "003", "ﾀﾇﾏ", "田沼", _
                                        "005", "ﾎﾘｺﾞﾒ", "堀米", _
                                        "006", "ﾐﾅﾐ", "南", _
                                        "007", "ｲﾜﾌﾈ", "岩舟", _
                                        "008", "ｲｼﾂﾞｶ", "石塚", _
                                        "009", "ｸｽﾞｳ", "葛生", _
                                        "010", "ﾆｼ", "西"}
        Return bankSub(i支店コード, bankCodeList)
    End Function


    ''' <summary>
    ''' The 9 branches are numbered 001 to 009 without gaps, giving 30 elements. The last kanji
    ''' name, 矢板, sits at index 5 + 3×8 = 29.
    ''' </summary>
    Private Function bankListProc1225(ByVal i支店コード As String) As String
        Dim bankCodeList() As String = {"1225", _
                                        "ｵｵﾀﾜﾗｼﾝｷﾝ", "大田原信金", _
                                        "001", "ﾎﾝﾃﾝ", "本店", _
                                        "002", "ｸﾛｲｿ", "黒磯", _
                                        "003", "ﾆｼﾅｽﾉ", "西那須野", _
                                        "004", "ｸﾛﾀﾞﾊﾗ", "黒田原", _
                                        "005", "ﾉｻﾞｷ", "野崎", _
                                        "006", "ﾋｶﾞｼﾅｽﾉ", "東那須野", _
                                        "007", "ﾐﾊﾗ", "美原", _
                                        "008", "ﾐﾅﾐ", "南", _
                                        "009", "ﾔｲﾀ", "矢板"}
        Return bankSub(i支店コード, bankCodeList)
    End Function


    ''' <summary>
    ''' The 13 branches give 42 elements. Codes 001 to 008 are contiguous, then 010, 012, 014, 015
    ''' and 016 follow, leaving 009, 011 and 013 without entries.
    ''' </summary>
    Private Function bankListProc1227(ByVal i支店コード As String) As String
        Dim bankCodeList() As String = {"1227", _
                                        "ｶﾗｽﾔﾏｼﾝｷﾝ", "烏山信金", _
                                        "001", "ﾎﾝﾃﾝ", "本店", _
                                        "002", "ｸﾛﾊﾞﾈ", "黒羽", _
                                        "003", "ﾀｶﾌﾞ", "高部", _
                                        "004", "ｳﾂﾉﾐﾔ", "宇都宮", _
                                        "005", "ｵｶﾓﾄ", "岡本", _
                                        "006", "ｳﾂﾉﾐﾔﾐﾅﾐ", "宇都宮南", _
                                        "007", "ﾋﾗｲﾃﾞ", "平出", _
                                        "008", "ﾎｳｼﾔｸｼﾞ", "宝積寺", _
                                        "010", "ﾐﾕｷｶﾞﾊﾗ", "御幸ヶ原", _
                                        "012", "ｵｵｶﾞﾈ", "大金", _
                                        "014", "ﾋﾗﾏﾂ", "平松", _
                                        "015", "ｳｼﾞｲｴ", "氏家", _
                                        "016", "ﾓﾃｷﾞ", "茂木"}
        Return bankSub(i支店コード, bankCodeList)
    End Function


    ''' <summary>
    ''' This is the largest table in the file: 73 branches in three numbering blocks, 001 to 056,
    ''' 101 to 123 and 201 to 216.
    ''' </summary>
    Private Function bankListProc1240(ByVal i支店コード As String) As String
        ' The array has 3 + 73×3 = 222 elements, and 029, 034 and 053 are absent from the first
        ' block. Here code 001 is not 本店; 本店 sits at 040. So no single branch code can be taken to
        ' mean the head office across all tables.
        Dim bankCodeList() As String = {"1240", _
                                        "ﾐﾄｼﾝｷﾝ", "水戸信金", _
                                        "001", "ﾀﾞｲｸﾏﾁ", "大工町", _
                                        "002", "ｲｿﾊﾗ", "磯原", _
                                        "003", "ｱｶﾂｶ", "赤塚", _
                                        "004", "ｵｵﾀ", "太田", _
                                        "005", "ｵｵｱﾗｲ", "大洗", _
                                        "006", "ﾀｶﾊｷﾞ", "高萩", _
                                        "007", "ﾀｶﾞ", "多賀", _
                                        "008", "ｴｷﾏｴ", "駅前", _
                                        "009", "ﾋﾀﾁ", "日立", _
                                        "010", "ﾅｶﾐﾅﾄ", "那珂湊", _
                                        "011", "ﾐﾜ", "見和", _
                                        "012", "ﾊｶﾏﾂｶ", "袴塚", _
                                        "013", "ｼﾓｲﾁ", "下市", _
                                        "014", "ﾖｼﾀﾞ", "吉田", _
                                        "015", "ｶﾂﾀ", "勝田", _
                                        "016", "ｾﾝﾊﾞ", "千波", _
                                        "017", "ｵｵﾐｶ", "大みか", _
                                        "018", "ｱﾕｶﾜ", "鮎川", _
                                        "019", "ｻﾜ", "佐和", _
                                        "020", "ｽｶﾞﾔ", "菅谷", _
                                        "021", "ﾄｳｶｲ", "東海", _
                                        "022", "ｲﾁｹﾞ", "市毛", _
                                        "023", "ﾆｼﾊﾗ", "西原", _
                                        "024", "ｳﾁﾊﾗ", "内原", _
                                        "025", "ﾄﾓﾍﾞ", "友部", _
                                        "026", "ｲﾊﾞﾗｷﾏﾁ", "茨城町", _
                                        "027", "ｵｵﾐﾔ", "大宮", _
                                        "028", "ｲｼｵｶ", "石岡", _
                                        "030", "ﾅｶﾈ", "中根", _
                                        "031", "ｲﾜｾ", "岩瀬", _
                                        "032", "ｶｼﾏ", "鹿島", _
                                        "033", "ﾏｶﾍﾞ", "真壁", _
                                        "035", "ﾂｸﾊﾞ", "つくば", _
                                        "036", "ｼﾓﾀﾞﾃ", "下館", _
                                        "037", "ｶﾐｽ", "神栖", _
                                        "038", "ﾔﾀﾍﾞ", "谷田部", _
                                        "039", "ﾂｸﾊﾞｷﾀ", "つくば北", _
                                        "040", "ﾎﾝﾃﾝ", "本店", _
                                        "041", "ｳｼｸ", "牛久", _
                                        "042", "ｻｶﾄﾞ", "酒門", _
                                        "043", "ﾋﾗｽ", "平須", _
                                        "044", "ﾓﾘﾔ", "守谷", _
                                        "045", "ﾘﾕｳｶﾞｻｷ", "龍ケ崎", _
                                        "046", "ｳｼｸﾆｼ", "牛久西", _
                                        "047", "ﾌｼﾞｼﾛ", "藤代", _
                                        "048", "ｴﾄﾞｻｷ", "江戸崎", _
                                        "049", "ﾄﾘﾃﾞ", "取手", _
                                        "050", "ﾌｻ", "布佐", _
                                        "051", "ｶｼﾜ", "柏", _
                                        "052", "ｳｼｸﾋｶﾞｼ", "牛久東", _
                                        "054", "ｻﾇｷ", "佐貫", _
                                        "055", "ｱﾐ", "阿見", _
                                        "056", "ﾘﾕｳｶﾞｵｶ", "龍ケ岡", _
                                        "101", "ｲｼｵｶﾁﾕｳｵｳ", "石岡中央", _
                                        "102", "ｵｶﾞﾜ", "小川", _
                                        "103", "ｶｷｵｶ", "柿岡", _
                                        "104", "ﾎｺﾀﾁﾕｳｵｳ", "鉾田中央", _
                                        "105", "ｲﾀｺ", "潮来", _
                                        "111", "ﾐﾉﾘ", "美野里", _
                                        "113", "ﾀﾏﾂｸﾘ", "玉造", _
                                        "114", "ｲﾜﾏ", "岩間", _
                                        "118", "ﾊﾄﾘ", "羽鳥", _
                                        "119", "ﾃﾞｼﾞﾏ", "出島", _
                                        "121", "ｵｵﾉ", "大野", _
                                        "122", "ﾀｲﾖｳ", "大洋", _
                                        "123", "ｱｻﾋ", "旭", _
                                        "201", "ﾂﾁｳﾗ", "土浦", _
                                        "202", "ｱﾗｶﾜｵｷ", "荒川沖", _
                                        "204", "ｶﾝﾀﾞﾂ", "神立", _
                                        "205", "ﾅﾐｷ", "並木", _
                                        "206", "ﾏﾅﾍﾞ", "真鍋", _
                                        "207", "ﾂﾁｳﾗﾐﾅﾐ", "土浦南", _
                                        "216", "ｹﾝｷﾕｳｶﾞｸｴﾝ", "研究学園"}
        ' A 222-element array is allocated for every lookup against this code, because the table
        ' is local to the function.
        Return bankSub(i支店コード, bankCodeList)
    End Function


    ''' <summary>
    ''' Handles code 1242.
    ''' </summary>
    Private Function bankListProc1242(ByVal i支店コード As String) As String
        ' The 24 branches are numbered 001 to 024 with no gaps, giving 75 elements. 城南 is 015 here
        ' and 107 under 1221, and 下館 is 005 here and 036 under 1240. Only the pair of institution
        ' code and branch code identifies a branch.
        Dim bankCodeList() As String = {"1242", _
                                        "ﾕｳｷｼﾝｷﾝ", "結城信金", _
                                        "001", "ﾎﾝﾃﾝ", "本店", _
                                        "002", "ｾｷｼﾞﾖｳ", "関城", _
                                        "003", "ｻﾝﾜ", "三和", _
                                        "004", "ｻｶｲ", "境", _
                                        "005", "ｼﾓﾀﾞﾃ", "下館", _
                                        "006", "ｶｻﾏ", "笠間", _
                                        "007", "ｺｶﾞ", "古河", _
                                        "008", "ｼﾓﾂﾏ", "下妻", _
                                        "009", "ﾐﾂｶｲﾄﾞｳ", "水海道", _
                                        "010", "ｱｹﾉ", "明野", _
                                        "011", "ﾐﾅﾐ", "南", _
                                        "012", "ﾄﾖｻﾄ", "豊里", _
                                        "013", "ｶﾜｼﾏ", "川島", _
                                        "014", "ﾊｸﾞﾛ", "羽黒", _
                                        "015", "ｼﾞﾖｳﾅﾝ", "城南", _
                                        "016", "ｿｳﾜ", "総和", _
                                        "017", "ｼﾓﾀﾞﾃﾐﾅﾐ", "下館南", _
                                        "018", "ｲｼｹﾞ", "石下", _
                                        "019", "ﾔﾁﾖ", "八千代", _
                                        "020", "ｲﾜｲ", "岩井", _
                                        "021", "ｻﾝﾜﾐﾅﾐ", "三和南", _
                                        "022", "ﾓﾘﾔ", "守谷", _
                                        "023", "ﾄﾓﾍﾞ", "友部", _
                                        "024", "ｵﾔﾏｼﾞﾖｳﾅﾝ", "小山城南"}
        ' As in every function in this file, bankSub's result is returned without further checks
        ' or changes.
        Return bankSub(i支店コード, bankCodeList)
    End Function


End Class
