' Holds one private lookup method per four-digit institution code, and each method builds a fixed
' string array and passes it, with the requested branch code, to bankSub, returning whatever
' bankSub returns. Every array has the same layout: the institution code, a half-width katakana
' name and a kanji name, then repeating triples of a three-digit branch code, a half-width
' katakana branch name and a kanji branch name. An array therefore always has 3 + 3 × (number of
' branches) elements. The code in each method's name matches the array's first element, the
' methods share no state, and a new array is built on every call.
Partial Public Class fc銀行コード辞書


    ''' <summary>
    ''' Branch codes are zero-padded three-character strings such as "001", not numbers. Seven
    ''' triples follow the header, giving 3 + 21 = 24 elements.
    ''' </summary>
    Private Function bankListProc5823(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5823", "ﾆｲｶﾞﾀｲﾜﾌﾈﾉｳｷﾖｳ", "にいがた岩船農協", "001", "ﾎﾝﾃﾝ", "本店", "003", "ｻﾙｻﾜ", "猿沢出張所", "009", "ｱｻﾋ", "朝日", "011", "ｾｷｶﾜ", "関川", "021", "ｱﾗｶﾜ", "荒川", "031", "ﾑﾗｶﾐ", "村上", "051", "ｻﾝﾎﾟｸ", "山北"})
    End Function

    ''' <summary>
    ''' Thirteen triples give 42 elements. Some kanji names carry an 出張所 suffix that the kana name
    ''' lacks, so the two names of one entry need not match one to one.
    ''' </summary>
    Private Function bankListProc5832(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5832", "ｻﾄﾞﾉｳｷﾖｳ", "佐渡農協", "001", "ﾎﾝﾃﾝ", "本店", "006", "ｱｲｶﾜ", "相川", "008", "ﾀｶﾁ", "高千出張所", "010", "ｻﾜﾀﾞ", "佐和田", "015", "ｶﾅｲ", "金井", "020", "ﾖｼｲ", "吉井出張所", "022", "ﾆｲﾎﾞ", "新穂", "024", "ﾊﾀﾉ", "畑野", "029", "ﾏﾉ", "真野", "032", "ｵｷﾞ", "小木", "040", "ｱｶﾄﾞﾏﾘ", "赤泊", "043", "ﾘﾖｳﾂ", "両津", "048", "ｶﾓ", "加茂出張所"})
    End Function

    ''' <summary>
    ''' This is the smallest layout: 6 elements, with the header at indexes 0 to 2 and the only
    ''' triple at indexes 3 to 5.
    ''' </summary>
    Private Function bankListProc5847(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5847", "ﾊﾓﾁﾉｳｷﾖｳ", "羽茂農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    ''' <summary>
    ''' The codes run from 001 to 013 but skip values such as 005, so a triple's position in the
    ''' array says nothing about its code.
    ''' </summary>
    Private Function bankListProc5864(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5864", "ﾆｲｶﾞﾀｼﾉｳｷﾖｳ", "新潟市農協", "001", "ﾎﾝﾃﾝ", "本店", "002", "ｲｼﾔﾏ", "石山", "003", "ｷﾄﾞ", "木戸", "004", "ﾅﾝﾌﾞ", "南部", "007", "ｵｵｴﾔﾏ", "大江山", "008", "ﾎｸﾌﾞ", "北部", "010", "ｵｵｶﾞﾀ", "大形", "012", "ﾄﾔﾉ", "鳥屋野", "013", "ﾄﾔﾉﾐﾅﾐ", "鳥屋野南"})
    End Function

    ''' <summary>
    ''' Triples are ordered by ascending branch code, not by kind of office, so the ﾎﾝﾃﾝ entry (021)
    ''' is second here.
    ''' </summary>
    Private Function bankListProc5877(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5877", "ﾐﾅﾎﾉｳｷﾖｳ", "みな穂農協", "009", "ｱｻﾋ", "あさひ", "021", "ﾎﾝﾃﾝ", "本店", "024", "ﾅﾝﾌﾞ", "南部", "026", "ｾｲﾌﾞ", "西部", "029", "ﾁﾕｳｵｳ", "中央"})
    End Function

    ''' <summary>
    ''' Codes here stay within 061–068, and the next two lists use 081–086 and 091–116, so these
    ''' three arrays share no branch code.
    ''' </summary>
    Private Function bankListProc5883(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5883", "ｸﾛﾍﾞﾉｳｷﾖｳ", "黒部農協", "061", "ﾎﾝﾃﾝ", "本店", "064", "ﾅﾝﾌﾞ", "南部", "065", "ﾎｸﾌﾞ", "北部", "068", "ﾄｳﾌﾞ", "東部"})
    End Function

    ''' <summary>
    ''' Four triples, 081 to 086, give 15 elements.
    ''' </summary>
    Private Function bankListProc5884(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5884", "ｸﾛﾍﾞｼｼﾝﾖｳﾉｳｷﾖｳ", "黒部市信用農協", "081", "ﾎﾝﾃﾝ", "本店", "082", "ﾐﾂｶｲﾁ", "三日市", "083", "ｲｸﾁﾞ", "生地", "086", "ｼﾝﾐｼﾏ", "新三島"})
    End Function

    ''' <summary>
    ''' Codes jump from 097 to 112, and the ascending order still holds across the jump.
    ''' </summary>
    Private Function bankListProc5885(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5885", "ｳｵﾂﾞｼﾉｳｷﾖｳ", "魚津市農協", "091", "ﾎﾝﾃﾝ", "本店", "092", "ｾｲﾌﾞ", "西部", "097", "ﾄｳﾌﾞ", "東部", "112", "ﾁﾕｳｵｳ", "中央", "116", "ﾎｸﾌﾞ", "北部"})
    End Function

    ''' <summary>
    ''' Six triples run from 130 to 190, and the ﾎﾝﾃﾝ entry sits second at 161.
    ''' </summary>
    Private Function bankListProc5888(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5888", "ｱﾙﾌﾟｽﾉｳｷﾖｳ", "アルプス農協", "130", "ﾀﾃﾔﾏ", "たてやま", "161", "ﾎﾝﾃﾝ", "本店", "162", "ｶﾐｲﾁ", "上市", "177", "ﾌﾅﾊｼ", "舟橋出張所", "189", "ﾅﾒﾘｶﾜ", "なめりかわ", "190", "ﾅﾒﾘｶﾜﾋﾞﾖｳｲﾝ", "滑川病院出張所"})
    End Function

    ''' <summary>
    ''' The ﾎﾝﾃﾝ entry is the fourth triple (331), after 201, 211 and 308.
    ''' </summary>
    Private Function bankListProc5895(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5895", "ｱｵﾊﾞﾉｳｷﾖｳ", "あおば農協", "201", "ｵｵｻﾜﾉ", "大沢野", "211", "ｵｵﾔﾏ", "大山", "308", "ﾌﾁﾕｳ", "婦中", "331", "ﾎﾝﾃﾝ", "本店", "340", "ﾔﾂｵ", "八尾"})
    End Function

    ''' <summary>
    ''' Eight consecutive codes, 221 to 228, give 27 elements.
    ''' </summary>
    Private Function bankListProc5897(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5897", "ﾄﾔﾏｼﾉｳｷﾖｳ", "富山市農協", "221", "ﾎﾝｼﾖ", "本所", "222", "ｵｵﾀ", "太田", "223", "ﾆﾅｶﾞﾜ", "蜷川", "224", "ﾎﾘｶﾜ", "堀川", "225", "ﾔﾏﾑﾛ", "山室", "226", "ｼﾝﾎﾞ", "新保", "227", "ｸﾏﾉ", "熊野", "228", "ﾂｷｵｶ", "月岡"})
    End Function

    ''' <summary>
    ''' Eleven triples give 36 elements, and the codes run from 241 up to 353.
    ''' </summary>
    Private Function bankListProc5898(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5898", "ﾅﾉﾊﾅﾉｳｷﾖｳ", "なのはな農協", "241", "ﾎﾝﾃﾝ", "本店", "244", "ﾄｳﾌﾞ", "東部", "248", "ﾎｸﾌﾞ", "北部", "249", "ﾁﾕｳﾌﾞ", "中部", "251", "ｾｲﾌﾞ", "西部", "255", "ﾜｺﾞｳ", "和合", "268", "ﾉｳｷﾖｳｶｲｶﾝ", "農協会館", "274", "ﾅﾝﾌﾞ", "南部", "275", "ｸﾚﾊ", "呉羽", "292", "ﾐｽﾞﾊｼ", "水橋", "353", "ﾔﾂｵ", "八尾"})
    End Function

    ''' <summary>
    ''' A single branch entry, laid out the same way as the 5847 list.
    ''' </summary>
    Private Function bankListProc5905(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5905", "ｳｻｶﾉｳｷﾖｳ", "鵜坂農協", "321", "ﾎﾝｼﾖ", "本所"})
    End Function

    ''' <summary>
    ''' A single branch entry, code 323.
    ''' </summary>
    Private Function bankListProc5906(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5906", "ﾔﾏﾀﾞﾑﾗﾉｳｷﾖｳ", "山田村農協", "323", "ﾎﾝｼﾖ", "本所"})
    End Function

    ''' <summary>
    ''' Twelve triples, from 402 to 450, give 39 elements.
    ''' </summary>
    Private Function bankListProc5911(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5911", "ｲﾐｽﾞﾉﾉｳｷﾖｳ", "いみず野農協", "402", "ｺｽｷﾞ", "小杉", "408", "ﾀｲｺｳﾔﾏ", "太閤山", "421", "ﾎﾝﾃﾝ", "本店", "422", "ﾐｼﾏﾉ", "三島野", "424", "ﾅﾝｺﾞｳ", "南郷", "426", "ｵｵｼﾏ", "大島", "435", "ﾀﾞｲﾓﾝ", "大門", "442", "ｼﾝﾐﾅﾄ", "新湊", "444", "ｼﾝﾐﾅﾄﾐﾅﾐ", "新湊南", "446", "ｶﾀｸﾞﾁ", "片口", "447", "ﾎﾘｵｶ", "堀岡", "450", "ﾄｳﾌﾞ", "東部"})
    End Function

    ''' <summary>
    ''' This is the longest list in this class: 25 triples, 3 + 75 = 78 elements, with codes
    ''' climbing from 461 to 483 and then 520 to 544.
    ''' </summary>
    Private Function bankListProc5916(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5916", "ﾀｶｵｶｼﾉｳｷﾖｳ", "高岡市農協", "461", "ﾎﾝﾃﾝ", "本店", "462", "ｾｲﾌﾞ", "西部", "463", "ｻﾉ", "佐野", "465", "ﾌﾀﾂﾞｶ", "二塚", "466", "ﾄｳﾌﾞ", "東部", "467", "ﾉﾑﾗ", "野村", "468", "ﾎｸﾌﾞ", "北部", "469", "ﾌﾀｶﾞﾐ", "二上", "470", "ﾓﾘﾔﾏ", "守山", "471", "ｸﾆﾖｼ", "国吉", "472", "ﾌｸﾀ", "福田", "474", "ｵｾﾞ", "小勢", "475", "ﾀﾃﾉ", "立野", "476", "ｲｼﾂﾂﾐ", "石堤", "478", "ﾉｳﾏﾁ", "能町", "479", "ｵｵﾀ", "太田", "480", "ﾏｷﾉ", "牧野", "481", "ﾋｶﾞｼｺﾞｲ", "東五位", "483", "ﾀｶｵｶﾋﾞﾖｳｲﾝ", "高岡病院", "520", "ﾌｼｷ", "伏木", "531", "ﾅｶﾀﾞ", "中田", "541", "ﾄｲﾃﾞ", "戸出", "542", "ｺﾚﾄ", "是戸", "543", "ﾀﾞｲｺﾞ", "醍醐", "544", "ｷﾀﾊﾝﾆﾔ", "北般若"})
    End Function

    ''' <summary>
    ''' Seven triples give 24 elements, and the first triple is the ﾎﾝｼﾖ entry at 551.
    ''' </summary>
    Private Function bankListProc5920(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5920", "ﾋﾐｼﾉｳｷﾖｳ", "氷見市農協", "551", "ﾎﾝｼﾖ", "本所", "552", "ﾋﾐ", "氷見", "556", "ｸﾎﾞ", "窪", "563", "ｼﾞﾕｳﾆﾁﾖｳ", "十二町", "564", "ｶﾐｼﾖｳ", "上庄", "570", "ｱｵ", "阿尾", "575", "ﾁﾕｳｵｳ", "中央"})
    End Function

    ''' <summary>
    ''' Twelve triples, 601 to 671, give 39 elements.
    ''' </summary>
    Private Function bankListProc5921(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5921", "ﾄﾅﾐﾉﾉｳｷﾖｳ", "となみ野農協", "601", "ﾎﾝﾃﾝ", "本店", "602", "ﾃﾞﾏﾁ", "出町", "603", "ｼﾖｳｾｲ", "庄西", "606", "ﾁﾕｳｵｳ", "中央", "609", "ﾎｸﾌﾞ", "北部", "611", "ｱﾌﾞﾗﾃﾞﾝ", "油田", "615", "ｼﾖｳﾄｳ", "庄東", "626", "ﾌｸﾉ", "福野", "643", "ｼﾖｳｶﾞﾜ", "庄川", "657", "ｲﾅﾐﾎﾝﾏﾁ", "井波本町", "665", "ｲﾅﾐﾁﾕｳｵｳ", "井波中央", "671", "ﾄｶﾞ", "利賀"})
    End Function

    ''' <summary>
    ''' Four triples, with the codes jumping from 683 to 710.
    ''' </summary>
    Private Function bankListProc5927(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5927", "ﾅﾝﾄﾉｳｷﾖｳ", "なんと農協", "681", "ﾎﾝﾃﾝ", "本店", "682", "ｾｲﾌﾞ", "西部", "683", "ﾄｳﾌﾞ", "東部", "710", "ｺﾞｶﾔﾏ", "五箇山"})
    End Function

    ''' <summary>
    ''' Five triples, 732 to 756, give 18 elements.
    ''' </summary>
    Private Function bankListProc5932(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5932", "ｲﾅﾊﾞﾉｳｷﾖｳ", "いなば農協", "732", "ﾎﾝﾃﾝ", "本店", "735", "ｾｲﾌﾞ", "西部", "736", "ﾄｳﾌﾞ", "東部", "751", "ﾅﾝﾌﾞ", "南部", "756", "ﾌｸｵｶ", "福岡"})
    End Function

    ''' <summary>
    ''' One triple only, so the array has 6 elements.
    ''' </summary>
    Private Function bankListProc5935(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5935", "ﾌｸﾐﾂﾉｳｷﾖｳ", "福光農協", "771", "ﾎﾝﾃﾝ", "本店"})
    End Function

    ''' <summary>
    ''' Nine triples: 001 first, then a run from 101 to 120.
    ''' </summary>
    Private Function bankListProc5943(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5943", "ｶｶﾞﾉｳｷﾖｳ", "加賀農協", "001", "ﾎﾝﾃﾝ", "本店", "101", "ﾆｼ", "西", "103", "ﾆｼｴｷﾏｴ", "西駅前出張所", "107", "ﾐﾅﾐ", "南", "113", "ﾁﾕｳｵｳ", "中央", "114", "ｷﾀ", "北", "117", "ﾋｶﾞｼ", "東", "119", "ｴﾇﾏ", "江沼", "120", "ﾔﾏﾅｶ", "山中出張所"})
    End Function

    ''' <summary>
    ''' Seventeen triples give 54 elements. Codes 001 to 030 have gaps, for example no 002.
    ''' </summary>
    Private Function bankListProc5962(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5962", "ｺﾏﾂｼﾉｳｷﾖｳ", "小松市農協", "001", "ﾎﾝﾃﾝ", "本店", "003", "ﾀﾞｲｲﾁ", "だいいち", "004", "ﾉｼﾛ", "苗代", "005", "ｲﾏｴ", "今江", "006", "ﾐﾕｷ", "みゆき", "008", "ﾂｷﾂﾞ", "月津", "009", "ﾔﾀﾉ", "矢田野", "010", "ﾅﾀ", "那谷", "013", "ｺｸﾌ", "国府", "014", "ﾅｶｳﾐ", "中海", "017", "ｼﾖｳﾄｳ", "松東", "018", "ﾏｷ", "牧", "019", "ｲﾀﾂﾞ", "板津", "020", "ｱﾜﾂﾞ", "粟津", "026", "ｳｷﾔﾅｷﾞ", "浮柳出張所", "028", "ﾉﾐ", "能美出張所", "030", "ｱﾜﾂﾞｵﾝｾﾝ", "粟津温泉出張所"})
    End Function

    ''' <summary>
    ''' A single triple at 001. Code 001 also appears in many other arrays here, so a branch code
    ''' only identifies a branch together with the method it is passed to.
    ''' </summary>
    Private Function bankListProc5980(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5980", "ﾈｱｶﾞﾘﾉｳｷﾖｳ", "根上農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    ''' <summary>
    ''' Five triples give 18 elements.
    ''' </summary>
    Private Function bankListProc5982(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5982", "ﾉﾐﾉｳｷﾖｳ", "能美農協", "001", "ﾎﾝﾃﾝ", "本店", "006", "ﾁﾕｳｵｳ", "中央", "010", "ｶﾜｷﾀ", "川北", "013", "ﾀﾂﾉｸﾁ", "辰口", "021", "ﾃﾗｲ", "寺井"})
    End Function

    ''' <summary>
    ''' Five triples from 301 to 311.
    ''' </summary>
    Private Function bankListProc5997(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"5997", "ﾏﾂﾄｳｼﾉｳｷﾖｳ", "松任市農協", "301", "ﾎﾝﾃﾝ", "本店", "302", "ﾁﾕｳｵｳ", "中央", "303", "ﾎｸｾｲ", "北星", "307", "ｾｲﾅﾝ", "西南", "311", "ｼﾖｳﾅﾝ", "松南"})
    End Function

    ''' <summary>
    ''' Two triples give 9 elements.
    ''' </summary>
    Private Function bankListProc6010(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"6010", "ﾉﾉｲﾁﾉｳｷﾖｳ", "野々市農協", "001", "ﾎﾝﾃﾝ", "本店", "101", "ﾎﾝﾏﾁ", "本町"})
    End Function

    ''' <summary>
    ''' Six triples, 001 to 021, give 21 elements.
    ''' </summary>
    Private Function bankListProc6012(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"6012", "ﾊｸｻﾝﾉｳｷﾖｳ", "白山農協", "001", "ﾎﾝﾃﾝ", "本店", "003", "ﾂﾙｷﾞ", "つるぎ", "005", "ｵｵｶﾐ", "大神", "010", "ﾁﾖｳﾔ", "蝶屋", "020", "ﾃﾄﾞﾘ", "手取", "021", "ｼﾗﾐﾈ", "白峰"})
    End Function

    ''' <summary>
    ''' Seven consecutive codes, 001 to 007, give 24 elements.
    ''' </summary>
    Private Function bankListProc6024(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"6024", "ｶﾅｻﾞﾜﾁﾕｳｵｳﾉｳｷﾖｳ", "金沢中央農協", "001", "ﾎﾝﾃﾝ", "本店", "002", "ｸﾗﾂｷ", "鞍月", "003", "ﾀﾞｲﾄｸ", "大徳", "004", "ﾄｲﾀ", "戸板", "005", "ﾌﾀﾂｶ", "二塚", "006", "ﾐﾝﾏ", "三馬", "007", "ﾖﾈﾏﾙ", "米丸"})
    End Function

End Class
