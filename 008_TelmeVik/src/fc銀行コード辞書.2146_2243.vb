' Supplies fixed reference data for a run of four-digit institution codes, from 2146 to 2243, one
' private function per institution. Each function builds a fresh flat string array and passes it,
' with the caller's branch code, to bankSub, returning whatever bankSub returns. The array starts
' with a three-element header: the institution code, its half-width katakana name and its kanji
' name. After the header, each branch takes three elements: a three-digit code, a half-width
' katakana name and a kanji name. The functions share no state, so they can be called in any
' order.
Partial Public Class fc銀行コード辞書
    ''' <summary>
    ''' The header plus 22 branch triples gives a 69-element array. Branch codes are not contiguous:
    ''' 010, 015 to 019 and 028 have no triple.
    ''' </summary>
    Private Function bankListProc2146(ByVal i支店コード As String) As String
        ' The branch code is handed on exactly as received, with no trimming or padding here.
        ' Codes are strings, so leading zeros such as in "001" are kept and a caller's "1" is a
        ' different string from "001".
        Return bankSub(i支店コード, New String() _
                    {"2146", "ｸﾞﾝﾏｹﾝｼﾝｸﾐ", "群馬県信組", _
                                "001", "ﾏﾂｲﾀﾞ", "松井田", _
                                "002", "ｱﾝﾅｶ", "安中", _
                                "003", "ﾊﾗｲﾁ", "原市", _
                                "004", "ﾖｺｶﾜ", "横川", _
                                "005", "ｲﾀﾊﾅ", "板鼻", _
                                "006", "ｲｿﾍﾞ", "磯部", _
                                "007", "ﾀｶｻｷﾆｼ", "高崎西", _
                                "008", "ﾀｶｻｷ", "高崎", _
                                "009", "ﾔﾜﾀ", "八幡", _
                                "011", "ｼﾓﾆﾀ", "下仁田", _
                                "012", "ﾅﾝﾓｸ", "南牧", _
                                "013", "ｻｲﾓｸ", "西牧", _
                                "014", "ﾅﾝｼﾞﾔｲ", "南蛇井", _
                                "020", "ﾎﾝﾃﾝ", "本店", _
                                "021", "ﾄﾐｵｶ", "富岡", _
                                "022", "ｶﾝﾗﾏﾁ", "甘楽町", _
                                "023", "ｲﾁﾉﾐﾔ", "一の宮", _
                                "024", "ﾀｶｻｷﾔﾏﾅ", "高崎山名", _
                                "025", "ﾀｶｻｷｶｲｻﾞﾜ", "高崎貝沢", _
                                "026", "ﾐﾖｳｷﾞ", "妙義", _
                                "027", "ﾖｼｲ", "吉井", _
                                "029", "ﾊﾙﾅﾏﾁ", "榛名町"})
    End Function
    ''' <summary>
    ''' This is the largest table in the class: 42 branch triples after the header, so 129 elements.
    ''' A new branch must be added as a full triple of code, kana and kanji, or every later triple
    ''' shifts by the missing elements.
    ''' </summary>
    Private Function bankListProc2149(ByVal i支店コード As String) As String
        ' The same kana and kanji names can appear under different institutions. For example, 064
        ' here and 027 in bankListProc2146 are both ﾖｼｲ/吉井, so callers must pass the institution
        ' code as well as the branch.
        Return bankSub(i支店コード, New String() _
                    {"2149", "ｸﾞﾝﾏﾐﾗｲｼﾝｸﾐ", "ぐんまみらい信組", _
                                "001", "ﾋｶﾞｼｸﾞﾝﾏ", "東群馬営業部", _
                                "002", "ｵｼﾞﾏ", "尾島", _
                                "003", "ｵｵﾀﾎｳｾﾝ", "太田宝泉", _
                                "004", "ﾆﾂﾀ", "新田", _
                                "005", "ﾀｶﾊﾞﾔｼ", "高林", _
                                "006", "ｲｾｻｷ", "伊勢崎", _
                                "007", "ｲｾｻｷｷﾀ", "伊勢崎北", _
                                "008", "ｵｵｲｽﾞﾐ", "大泉", _
                                "011", "ﾀﾃﾊﾞﾔｼ", "館林", _
                                "012", "ｲｾｻｷﾆｼ", "伊勢崎西", _
                                "013", "ﾔﾌﾞﾂﾞｶ", "藪塚", _
                                "021", "ﾅｶﾉｼﾞﾖｳ", "中之条", _
                                "022", "ｸｻﾂｵﾝｾﾝ", "草津温泉", _
                                "023", "ﾅｶﾞﾉﾊﾗ", "長野原", _
                                "024", "ﾂﾏｺﾞｲ", "嬬恋", _
                                "026", "ﾊﾗﾏﾁ", "原町", _
                                "027", "ｷﾀｶﾙｲｻﾜ", "北軽井沢", _
                                "031", "ｼﾌﾞｶﾜﾁﾕｳｵｳ", "渋川中央営業部", _
                                "032", "ｲｶﾎ", "伊香保", _
                                "033", "ﾖｼｵｶ", "吉岡", _
                                "034", "ﾇﾏﾀ", "沼田", _
                                "035", "ﾏｴﾊﾞｼ", "前橋", _
                                "037", "ｺﾓﾁ", "子持", _
                                "038", "ﾎﾂｷﾂ", "北橘", _
                                "039", "ｱｶｷﾞ", "赤城", _
                                "040", "ﾏｴﾊﾞｼｷﾀ", "前橋北", _
                                "041", "ｵｵﾏﾏ", "大間々", _
                                "051", "ﾎﾝﾃﾝ", "本店", _
                                "052", "ﾐｻﾄ", "箕郷", _
                                "053", "ｵｷ", "沖", _
                                "054", "ｸﾞﾝﾅﾝ", "群南", _
                                "055", "ｿｳｼﾞﾔ", "総社", _
                                "056", "ｸﾗﾌﾞﾁ", "倉渕", _
                                "057", "ｸﾞﾝﾏﾏﾁ", "群馬町", _
                                "061", "ｼﾝﾏﾁ", "新町", _
                                "062", "ﾌｼﾞｵｶ", "藤岡", _
                                "063", "ｲﾜﾊﾅ", "岩鼻", _
                                "064", "ﾖｼｲ", "吉井", _
                                "065", "ｵﾆｼ", "鬼石", _
                                "067", "ﾀﾏﾑﾗ", "玉村", _
                                "068", "ﾌｼﾞｵｶﾆｼ", "藤岡西出張所", _
                                "071", "ﾅｶｲ", "中居"})
    End Function
    ''' <summary>
    ''' Smallest shape of table: the header and one triple (001, main office) make six elements, so
    ''' only "001" has a matching triple.
    ''' </summary>
    Private Function bankListProc2151(ByVal i支店コード As String) As String
        ' The first element, "2151", repeats the suffix of the function name. Keep the two equal
        ' when editing, because only the array carries the code into bankSub.
        Return bankSub(i支店コード, New String() _
                    {"2151", "ｸﾞﾝﾏｹﾝｲｼｼﾝｸﾐ", "群馬県医師信組", _
                                "001", "ﾎﾝﾃﾝ", "本店"})
    End Function
    ''' <summary>
    ''' Same six-element shape as bankListProc2151, with the header naming a different institution
    ''' and a single 001 branch.
    ''' </summary>
    Private Function bankListProc2162(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() _
                    {"2162", "ｻｲﾀﾏｹﾝｲｼｼﾝｸﾐ", "埼玉県医師信組", _
                                "001", "ﾎﾝﾃﾝ", "本店"})
    End Function
    ''' <summary>
    ''' Nine contiguous branches from 001 to 009 give 3 + 27 = 30 elements.
    ''' </summary>
    Private Function bankListProc2165(ByVal i支店コード As String) As String
        ' The main office is the first triple, 001. In other tables such as bankListProc2149 the
        ' main office sits at a later code.
        Return bankSub(i支店コード, New String() _
                    {"2165", "ｸﾏｶﾞﾔｼﾖｳｺｳｼﾝｸﾐ", "熊谷商工信組", _
                                "001", "ﾎﾝﾃﾝ", "本店", _
                                "002", "ﾒﾇﾏ", "妻沼", _
                                "003", "ﾖﾘｲ", "寄居", _
                                "004", "ﾌｷｱｹﾞ", "吹上", _
                                "005", "ｶｺﾞﾊﾗ", "籠原", _
                                "006", "ｶﾜﾓﾄ", "川本", _
                                "007", "ﾊﾅｿﾞﾉ", "花園", _
                                "008", "ｲｼﾊﾗ", "石原", _
                                "009", "ｷﾞﾖｳﾀﾞ", "行田"})
    End Function
    ''' <summary>
    ''' Also nine branches, 001 to 009, so 30 elements, the same layout as bankListProc2165.
    ''' </summary>
    Private Function bankListProc2167(ByVal i支店コード As String) As String
        ' Some branch names, such as ﾐｻﾄ at 009, also appear in bankListProc2149 under 052. Only
        ' the institution code tells them apart.
        Return bankSub(i支店コード, New String() _
                    {"2167", "ｻｲﾀﾏｼﾝｸﾐ", "埼玉信組", _
                                "001", "ﾎﾝﾃﾝ", "本店", _
                                "002", "ﾎﾝｼﾞﾖｳ", "本庄", _
                                "003", "ﾁﾁﾌﾞ", "秩父", _
                                "004", "ﾐﾅﾉ", "皆野", _
                                "005", "ｵｶﾞﾉ", "小鹿野", _
                                "006", "ﾌｶﾔ", "深谷", _
                                "007", "ｶﾐｻﾄ", "上里", _
                                "008", "ｵｶﾍﾞ", "岡部", _
                                "009", "ﾐｻﾄ", "美里"})
    End Function
    ''' <summary>
    ''' Branch codes in this table start at 121 rather than 001. There are 16 triples from 121 to
    ''' 137, with 136 missing, so 51 elements.
    ''' </summary>
    Private Function bankListProc2180(ByVal i支店コード As String) As String
        ' A caller passing "001" finds no triple here, since the lowest code is "121".
        Return bankSub(i支店コード, New String() _
                    {"2180", "ﾎﾞｳｿｳｼﾝｸﾐ", "房総信組", _
                                "121", "ﾎﾝﾃﾝ", "本店", _
                                "122", "ﾎﾝﾉｳ", "本納", _
                                "123", "ｲﾁﾉﾐﾔ", "一宮", _
                                "124", "ﾁﾖｳﾅﾝ", "長南", _
                                "125", "ｲｽﾐﾏﾁ", "夷隅町", _
                                "126", "ﾏﾁﾎﾞ", "町保", _
                                "127", "ﾐｻｷ", "岬", _
                                "128", "ｵｵﾊﾗ", "大原", _
                                "129", "ｼﾗｺ", "白子", _
                                "130", "ﾐｻｷﾋｶﾞｼ", "岬東", _
                                "131", "ﾓﾊﾞﾗ", "茂原", _
                                "132", "ｶﾓｶﾞﾜ", "鴨川", _
                                "133", "ｱﾏﾂｺﾐﾅﾄ", "天津小湊", _
                                "134", "ﾅｶﾞｻ", "長狭", _
                                "135", "ｶﾂｳﾗ", "勝浦", _
                                "137", "ｵﾝｼﾞﾕｸ", "御宿"})
    End Function
    ''' <summary>
    ''' There are 22 contiguous codes from 051 to 072, so 3 + 66 = 69 elements. The main office is
    ''' at 051, not 001.
    ''' </summary>
    Private Function bankListProc2184(ByVal i支店コード As String) As String
        ' Triples stay in ascending code order. The code does not enforce this, but keeping it
        ' makes gaps and duplicates easy to spot.
        Return bankSub(i支店コード, New String() _
                    {"2184", "ﾁﾖｳｼｼﾖｳｺｳｼﾝｸﾐ", "銚子商工信組", _
                                "051", "ﾎﾝﾃﾝ", "本店", _
                                "052", "ｱﾗｵｲ", "新生", _
                                "053", "ｼﾐｽﾞ", "清水", _
                                "054", "ｼｲｼﾊﾞ", "椎柴", _
                                "055", "ﾏﾂｷﾞｼ", "松岸", _
                                "056", "ｵﾐｶﾞﾜ", "小見川", _
                                "057", "ｻﾜﾗ", "佐原", _
                                "058", "ｱｻﾋ", "旭", _
                                "059", "ﾏﾂﾄﾞ", "松戸", _
                                "060", "ｶｼﾜ", "柏", _
                                "061", "ﾄｳﾉｼﾖｳ", "東庄", _
                                "062", "ﾋｶﾞﾀ", "干潟", _
                                "063", "ｱﾀｺﾞ", "愛宕", _
                                "064", "ｶﾜｸﾞﾁ", "川口", _
                                "065", "ｳﾅｶﾐ", "海上", _
                                "066", "ﾐｻｷ", "三崎", _
                                "067", "ｲｲｵｶ", "飯岡", _
                                "068", "ﾖｺｼﾊﾞ", "横芝", _
                                "069", "ﾄﾐｻﾄ", "富里", _
                                "070", "ﾄｳｶﾞﾈ", "東金", _
                                "071", "ｸｼﾞﾕｳｸﾘ", "九十九里", _
                                "072", "ﾔﾁﾏﾀ", "八街"})
    End Function
    ''' <summary>
    ''' Fifteen triples, so 48 elements. Codes run 011 to 023 and then jump to 094 and 095.
    ''' </summary>
    Private Function bankListProc2190(ByVal i支店コード As String) As String
        ' The main office is at 019, in the middle of the list, so callers cannot rely on it being
        ' the first triple.
        Return bankSub(i支店コード, New String() _
                    {"2190", "ｷﾐﾂｼﾝｸﾐ", "君津信組", _
                                "011", "ﾁﾕｳｵｳ", "中央", _
                                "012", "ﾌﾂﾂ", "富津", _
                                "013", "ｿﾃﾞｶﾞｳﾗ", "袖ヶ浦", _
                                "014", "ｷﾐﾂ", "君津", _
                                "015", "ｵｵｻﾜ", "大佐和", _
                                "016", "ｲﾜﾈ", "いわね", _
                                "017", "ｱﾏﾊ", "天羽", _
                                "018", "ﾋﾗｶﾜ", "平川", _
                                "019", "ﾎﾝﾃﾝ", "本店", _
                                "020", "ｷﾞｵﾝ", "ぎおん", _
                                "021", "ﾋｶﾞｼｵｵﾀ", "東太田", _
                                "022", "ｺﾔｽ", "子安", _
                                "023", "ｺﾞｲ", "五井", _
                                "094", "ﾀﾃﾔﾏ", "館山", _
                                "095", "ｷﾖﾅﾝ", "鋸南"})
    End Function
    ''' <summary>
    ''' The first branch code is 002, with no 001. Ten triples from 002 to 011 give 33 elements.
    ''' </summary>
    Private Function bankListProc2202(ByVal i支店コード As String) As String
        ' Kanji names in this table all end without a branch suffix. The ordering is by code, not
        ' by name.
        Return bankSub(i支店コード, New String() _
                    {"2202", "ｾﾞﾝﾄｳｴｲｼﾝｸﾐ", "全東栄信組", _
                                "002", "ﾎﾝﾃﾝ", "本店", _
                                "003", "ｾﾀｶﾞﾔ", "世田谷", _
                                "004", "ﾐｽｼﾞﾏﾁ", "三筋町", _
                                "005", "ﾋｶﾞｼﾅｶﾞｻｷ", "東長崎", _
                                "006", "ｼﾌﾞﾔﾎﾝﾏﾁ", "渋谷本町", _
                                "007", "ｵｵﾓﾘ", "大森", _
                                "008", "ｼﾞﾕｳｼﾞﾖｳ", "十条", _
                                "009", "ﾆｼｱﾗｲ", "西新井", _
                                "010", "ｼﾓｲﾀﾊﾞｼ", "下板橋", _
                                "011", "ﾄﾈﾘ", "舎人"})
    End Function
    ''' <summary>
    ''' A header with one 001 triple gives a six-element array.
    ''' </summary>
    Private Function bankListProc2210(ByVal i支店コード As String) As String
        ' Same single-branch layout as bankListProc2151 and bankListProc2162.
        Return bankSub(i支店コード, New String() _
                    {"2210", "ﾄｳﾖｸｼﾝｸﾐ", "東浴信組", _
                                "001", "ﾎﾝﾃﾝ", "本店"})
    End Function
    ''' <summary>
    ''' Two triples with a gap: 001 and 005 are present, and 002 to 004 have no triple. That gives
    ''' nine elements.
    ''' </summary>
    Private Function bankListProc2211(ByVal i支店コード As String) As String
        ' The array length must stay a multiple of three. Here it is 3 header elements plus 2 × 3
        ' branch elements = 9.
        Return bankSub(i支店コード, New String() _
                    {"2211", "ﾌﾞﾝｶｻﾝｷﾞﾖｳｼﾝｸﾐ", "文化産業信組", _
                                "001", "ﾎﾝﾃﾝ", "本店", _
                                "005", "ｲﾀﾊﾞｼ", "板橋"})
    End Function
    ''' <summary>
    ''' A single 001 triple gives six elements. The branch names an office, 事務部, rather than a main
    ''' office.
    ''' </summary>
    Private Function bankListProc2213(ByVal i支店コード As String) As String
        ' The header's kana and kanji names are passed like any other institution's, so bankSub
        ' receives no separate marker for this table.
        Return bankSub(i支店コード, New String() _
                    {"2213", "ｾｲﾘｶｲｼﾕｳｷｺｳ", "整理回収機構", _
                                "001", "ｼﾞﾑﾌﾞ", "事務部"})
    End Function
    ''' <summary>
    ''' Another six-element table with only branch 001.
    ''' </summary>
    Private Function bankListProc2215(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() _
                    {"2215", "ﾄｳｷﾖｳｼﾖｳｹﾝｼﾝｸﾐ", "東京証券信組", _
                                "001", "ﾎﾝﾃﾝ", "本店"})
    End Function
    ''' <summary>
    ''' Four triples with 002 missing: 001, 003, 004 and 005, so 15 elements.
    ''' </summary>
    Private Function bankListProc2224(ByVal i支店コード As String) As String
        ' A "002" branch code has no triple here, even though both neighbouring codes are present.
        Return bankSub(i支店コード, New String() _
                    {"2224", "ﾄｳｷﾖｳｺｳｾｲｼﾝｸﾐ", "東京厚生信組", _
                                "001", "ﾎﾝﾃﾝ", "本店", _
                                "003", "ｺﾀﾞｲﾗ", "小平", _
                                "004", "ｵｳﾒ", "青梅", _
                                "005", "ｱｻｸｻ", "浅草"})
    End Function
    ''' <summary>
    ''' Four contiguous branches from 001 to 004 give 15 elements.
    ''' </summary>
    Private Function bankListProc2226(ByVal i支店コード As String) As String
        ' Codes 002 and 003, ﾃﾗｼﾞﾏ and ｶﾂｼｶ, use the same codes and names as in bankListProc2235.
        ' The institution code in the header is what separates them.
        Return bankSub(i支店コード, New String() _
                    {"2226", "ｱﾂﾞﾏｼﾝｸﾐ", "東信組", _
                                "001", "ﾎﾝﾃﾝ", "本店", _
                                "002", "ﾃﾗｼﾞﾏ", "寺島", _
                                "003", "ｶﾂｼｶ", "葛飾", _
                                "004", "ﾎﾝｼﾞﾖ", "本所"})
    End Function
    ''' <summary>
    ''' Eight triples with 005 skipped, so 27 elements.
    ''' </summary>
    Private Function bankListProc2229(ByVal i支店コード As String) As String
        ' The ﾓﾘｼﾀ entry at 007 and others follow the same kana-then-kanji order as the header.
        ' Swapping the two would put kanji where kana is expected.
        Return bankSub(i支店コード, New String() _
                    {"2229", "ｺｳﾄｳｼﾝｸﾐ", "江東信組", _
                                "001", "ﾎﾝﾃﾝ", "本店", _
                                "002", "ｽｻｷ", "洲崎", _
                                "003", "ｴﾄﾞｶﾞﾜ", "江戸川", _
                                "004", "ｳｴﾉ", "上野", _
                                "006", "ｱﾔｾ", "綾瀬", _
                                "007", "ﾓﾘｼﾀ", "森下", _
                                "008", "ｼﾊﾞﾏﾀ", "柴又", _
                                "009", "ﾂｷｼﾞ", "築地"})
    End Function
    ''' <summary>
    ''' Eight contiguous branches from 001 to 008 give 27 elements.
    ''' </summary>
    Private Function bankListProc2231(ByVal i支店コード As String) As String
        ' ｼﾊﾞﾏﾀ/柴又 appears here at 006 and in bankListProc2229 at 008, so the same name maps to
        ' different codes under different institutions.
        Return bankSub(i支店コード, New String() _
                    {"2231", "ｾｲﾜｼﾝｸﾐ", "青和信組", _
                                "001", "ﾎﾝﾃﾝ", "本店", _
                                "002", "ｼﾝｺｲﾜ", "新小岩", _
                                "003", "ｹｲｾｲｺｲﾜ", "京成小岩", _
                                "004", "ｺﾞﾀﾝﾉ", "五反野", _
                                "005", "ﾎｿﾀﾞ", "細田", _
                                "006", "ｼﾊﾞﾏﾀ", "柴又", _
                                "007", "ｵｸﾄﾞ", "奥戸", _
                                "008", "ｼﾝｼﾊﾞﾏﾀｴｷﾏｴ", "新柴又駅前"})
    End Function
    ''' <summary>
    ''' Seventeen contiguous branches from 001 to 017 give 54 elements.
    ''' </summary>
    Private Function bankListProc2235(ByVal i支店コード As String) As String
        ' The triples here are indented differently from the other tables. Layout does not matter
        ' to the array, only the order of elements does.
        Return bankSub(i支店コード, New String() _
                    {"2235", "ﾅｶﾉｺﾞｳｼﾝｸﾐ", "中ノ郷信組", _
         "001", "ﾎﾝﾃﾝ", "本店", _
         "002", "ﾃﾗｼﾞﾏ", "寺島", _
         "003", "ｶﾂｼｶ", "葛飾", _
         "004", "ﾀｷﾉｶﾞﾜ", "滝野川", _
         "005", "ｵｵﾓﾘ", "大森", _
         "006", "ｶﾈｶﾞﾌﾁ", "鐘ヶ渕", _
         "007", "ｲｼﾊﾗ", "石原", _
         "008", "ﾎﾘｷﾘ", "堀切", _
         "009", "ﾀﾁﾊﾞﾅ", "立花", _
         "010", "ﾐﾅﾐｺｲﾜ", "南小岩", _
         "011", "ﾀﾃｲｼ", "立石", _
         "012", "ｼﾝｺｲﾜ", "新小岩", _
         "013", "ｺｲｼｶﾜ", "小石川", _
         "014", "ｴﾄﾞｶﾞﾜﾊﾞｼ", "江戸川橋", _
         "015", "ｲﾀﾊﾞｼ", "板橋", _
         "016", "ﾐｻｷﾁﾖｳ", "三崎町", _
         "017", "ｷﾖｳﾊﾞｼ", "京橋"})
    End Function
    ''' <summary>
    ''' Sixteen triples starting at 011, with 017 and 022 skipped, give 51 elements.
    ''' </summary>
    Private Function bankListProc2241(ByVal i支店コード As String) As String
        ' The main office is at 011, the lowest code in this table, not at 001.
        Return bankSub(i支店コード, New String() _
                    {"2241", "ｷﾖｳﾘﾂｼﾝｸﾐ", "共立信組", _
                                "011", "ﾎﾝﾃﾝ", "本店", _
                                "012", "ﾔｸﾞﾁ", "矢口", _
                                "013", "ｺｳｼﾞﾔ", "糀谷", _
                                "014", "ｾﾝｿﾞｸｲｹ", "洗足池", _
                                "015", "ｵｵｵｶﾔﾏ", "大岡山", _
                                "016", "ﾅｶﾉﾌﾞｴｷﾏｴ", "中延駅前", _
                                "018", "ﾖｳｶﾞ", "用賀", _
                                "019", "ﾛｸｺﾞｳ", "六郷", _
                                "020", "ｶﾏﾀ", "蒲田", _
                                "021", "ﾑｻｼﾆﾂﾀ", "武蔵新田", _
                                "023", "ﾄｺﾞｼ", "戸越", _
                                "024", "ﾆｼｶﾏﾀ", "西蒲田", _
                                "025", "ｿﾞｳｼｷ", "雑色", _
                                "026", "ｵｵﾓﾘ", "大森", _
                                "027", "ﾍｲﾜｼﾞﾏ", "平和島", _
                                "028", "ﾏｴﾉｳﾗ", "前の浦"})
    End Function
    ''' <summary>
    ''' Eight triples with 007 skipped give 27 elements.
    ''' </summary>
    Private Function bankListProc2243(ByVal i支店コード As String) As String
        ' Kanji names may carry a suffix, as at 002 (出張所). Kana names do not carry it, so the two
        ' name columns are not always the same length.
        Return bankSub(i支店コード, New String() _
                    {"2243", "ｼﾁﾄｳｼﾝｸﾐ", "七島信組", _
                                "001", "ﾎﾝﾃﾝ", "本店", _
                                "002", "ﾊﾌﾞﾐﾅﾄ", "波浮港出張所", _
                                "003", "ﾆｲｼﾞﾏ", "新島", _
                                "004", "ｺｳﾂﾞｼﾏ", "神津島", _
                                "005", "ﾐﾔｹｼﾞﾏ", "三宅島", _
                                "006", "ﾊﾁｼﾞﾖｳｼﾞﾏ", "八丈島", _
                                "008", "ｵｶﾞｻﾜﾗ", "小笠原", _
                                "009", "ﾄｳｷﾖｳ", "東京"})
    End Function
End Class
