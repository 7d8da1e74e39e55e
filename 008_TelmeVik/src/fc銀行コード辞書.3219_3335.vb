' Holds private lookup functions, one for each four-digit code from 3219 to 3335. Each function
' passes the incoming branch code and a fixed string array to bankSub and returns bankSub's result
' unchanged. Every array has the same flat layout: the four-digit code (always equal to the
' method's suffix), a half-width katakana name and a kanji name, followed by one or more triples
' of three-digit branch code, half-width katakana branch name and kanji branch name. The functions
' share no state and need no call order, and each call builds a new array. Being Private, they can
' be reached only from code in this partial class.
Partial Public Class fc銀行コード辞書
    ''' <summary>
    ''' Twelve elements: the three-element header plus triples 001, 002 and 004. Code 003 has no
    ''' triple here, so whatever a lookup of 003 returns is decided entirely by bankSub's handling
    ''' of a code it cannot find.
    ''' </summary>
    Private Function bankListProc3219(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3219", "ﾋｶﾞｼｶｸﾞﾗﾉｳｷﾖｳ", "東神楽農協", "001", "ﾎﾝﾃﾝ", "本店", "002", "ｱｻﾋｶﾜ", "旭川", "004", "ﾆｼｶｸﾞﾗ", "西神楽"})
    End Function

    Private Function bankListProc3220(ByVal i支店コード As String) As String
        ' Branch codes 001 to 003 are contiguous, giving the header plus three triples, twelve
        ' elements in all. The 001 entry uses ﾎﾝｼﾖ/本所, whereas the 3219 list labels its 001 entry
        ' ﾎﾝﾃﾝ/本店.
        Return bankSub(i支店コード, {"3220", "ﾋｶﾞｼｱｻﾋｶﾜﾉｳｷﾖｳ", "東旭川農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ﾍﾟｲﾊﾟﾝ", "米飯", "003", "ﾄﾖﾀ", "豊田"})
    End Function

    Private Function bankListProc3223(ByVal i支店コード As String) As String
        ' This is the smallest shape in the file: the header plus a single 001 triple, six
        ' elements. Any branch code other than 001 has no match in this array.
        Return bankSub(i支店コード, {"3223", "ﾄｳﾏﾉｳｷﾖｳ", "当麻農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3224(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3224", "ﾋﾟﾂﾌﾟﾁﾖｳﾉｳｷﾖｳ", "比布町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3225(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3225", "ｶﾐｶﾜﾁﾕｳｵｳﾉｳｷﾖｳ", "上川中央農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ｶﾐｶﾜ", "上川"})
    End Function

    Private Function bankListProc3227(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3227", "ﾋｶﾞｼｶﾜﾁﾖｳﾉｳｷﾖｳ", "東川町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3228(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3228", "ﾋﾞｴｲﾁﾖｳﾉｳｷﾖｳ", "美瑛町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3231(ByVal i支店コード As String) As String
        ' This is the longest array in the file at thirty elements. It holds nine triples with
        ' codes 001, 002, 004, 006, 008, 009, 010, 011 and 012, so 003, 005 and 007 have no entry.
        ' Some kanji names end in 出張所 and others do not, so callers cannot rely on one naming
        ' pattern.
        Return bankSub(i支店コード, {"3231", "ﾌﾗﾉﾉｳｷﾖｳ", "ふらの農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ﾄｳﾌﾞ", "東部出張所", "004", "ｶｽｶﾞ", "春日出張所", "006", "ｶﾐﾌﾗﾉ", "上富良野", "008", "ﾅｶﾌﾗﾉ", "中富良野", "009", "ﾔﾏﾍﾞ", "山部", "010", "ﾋｶﾞｼﾔﾏ", "東山", "011", "ﾐﾅﾐﾌﾗﾉ", "南富良野", "012", "ｼﾑｶﾂﾌﾟ", "占冠出張所"})
    End Function

    Private Function bankListProc3238(ByVal i支店コード As String) As String
        ' Seven triples, twenty-four elements in all. Code 002 is skipped, and the list jumps from
        ' 001 straight to 003.
        Return bankSub(i支店コード, {"3238", "ｷﾀﾋﾋﾞｷﾉｳｷﾖｳ", "北ひびき農協", "001", "ﾎﾝｼﾖ", "本所", "003", "ｶﾐｼﾍﾞﾂ", "上士別", "004", "ｵﾝﾈﾍﾞﾂ", "温根別", "005", "ﾜﾂｻﾑ", "和寒", "006", "ｹﾝﾌﾞﾁ", "剣淵", "007", "ﾀﾖﾛ", "多寄", "008", "ｱｻﾋ", "朝日"})
    End Function

    Private Function bankListProc3244(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3244", "ﾄﾞｳﾎｸﾅﾖﾛﾉｳｷﾖｳ", "道北なよろ農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ﾅﾖﾛ", "名寄", "003", "ﾁｴﾌﾞﾝ", "智恵文"})
    End Function

    Private Function bankListProc3248(ByVal i支店コード As String) As String
        ' The codes run 001, 003, 004. With 002 absent, adjacent codes should not be assumed to
        ' exist.
        Return bankSub(i支店コード, {"3248", "ｷﾀﾊﾙｶﾉｳｷﾖｳ", "北はるか農協", "001", "ﾎﾝｼﾖ", "本所", "003", "ｼﾓｶﾜ", "下川", "004", "ﾅｶｶﾞﾜ", "中川"})
    End Function

    Private Function bankListProc3254(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3254", "ﾜﾂｶﾅｲﾉｳｷﾖｳ", "稚内農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3257(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3257", "ｷﾀｿｳﾔﾉｳｷﾖｳ", "北宗谷農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ﾇﾏｶﾜ", "沼川"})
    End Function

    Private Function bankListProc3259(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3259", "ﾋｶﾞｼｿｳﾔﾉｳｷﾖｳ", "東宗谷農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ｻﾙﾌﾂ", "猿払"})
    End Function

    Private Function bankListProc3260(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3260", "ﾅｶﾄﾝﾍﾞﾂﾁﾖｳﾉｳｷﾖｳ", "中頓別町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3261(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3261", "ｿｳﾔﾐﾅﾐﾉｳｷﾖｳ", "宗谷南農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ｳﾀﾉﾎﾞﾘ", "歌登"})
    End Function

    Private Function bankListProc3264(ByVal i支店コード As String) As String
        ' Eight triples with codes 001 to 004 and then 008 to 011, so 005 to 007 have no entry. As
        ' in 3219, the 001 entry is ﾎﾝﾃﾝ/本店 rather than ﾎﾝｼﾖ/本所.
        Return bankSub(i支店コード, {"3264", "ｵﾋﾞﾋﾛｼｶﾜﾆｼﾉｳｷﾖｳ", "帯広市川西農協", "001", "ﾎﾝﾃﾝ", "本店", "002", "ｲﾅﾀﾞ", "稲田", "003", "ｷﾖｶﾜ", "清川", "004", "ﾋﾛﾉ", "広野", "008", "ｵｵｿﾞﾗ", "大空", "009", "ﾐﾅﾐﾉ", "みなみ野", "010", "ｵﾋﾞﾋﾛﾁﾕｳｵｳ", "帯広中央", "011", "ﾆｼｵﾋﾞﾋﾛ", "西帯広"})
    End Function

    Private Function bankListProc3265(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3265", "ｵﾋﾞﾋﾛﾀｲｼﾖｳﾉｳｷﾖｳ", "帯広大正農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3266(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3266", "ﾅｶｻﾂﾅｲﾑﾗﾉｳｷﾖｳ", "中札内村農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3267(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3267", "ｻﾗﾍﾞﾂﾑﾗﾉｳｷﾖｳ", "更別村農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3268(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3268", "ﾁﾕｳﾙｲﾉｳｷﾖｳ", "忠類農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3269(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3269", "ﾀｲｷﾁﾖｳﾉｳｷﾖｳ", "大樹町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3270(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3270", "ﾋﾛｵﾁﾖｳﾉｳｷﾖｳ", "広尾町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3271(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3271", "ﾒﾑﾛﾁﾖｳﾉｳｷﾖｳ", "芽室町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3273(ByVal i支店コード As String) As String
        ' The single-branch layout with one added triple, 002, giving nine elements.
        Return bankSub(i支店コード, {"3273", "ﾄｶﾁｼﾐｽﾞﾁﾖｳﾉｳｷﾖｳ", "十勝清水町農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ﾐｶｹﾞ", "御影"})
    End Function

    Private Function bankListProc3275(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3275", "ｼﾝﾄｸﾁﾖｳﾉｳｷﾖｳ", "新得町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3276(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3276", "ｼｶｵｲﾁﾖｳﾉｳｷﾖｳ", "鹿追町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3277(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3277", "ｷﾉﾉｳｷﾖｳ", "木野農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3278(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3278", "ｵﾄﾌｹﾁﾖｳﾉｳｷﾖｳ", "音更町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3279(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3279", "ｼﾎﾛﾁﾖｳﾉｳｷﾖｳ", "士幌町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3280(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3280", "ｶﾐｼﾎﾛﾁﾖｳﾉｳｷﾖｳ", "上士幌町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3281(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3281", "ｻﾂﾅｲﾉｳｷﾖｳ", "札内農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3282(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3282", "ﾏｸﾍﾞﾂﾁﾖｳﾉｳｷﾖｳ", "幕別町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3283(ByVal i支店コード As String) As String
        ' The 002 branch's kanji name repeats part of the institution's kanji name. Each triple is
        ' still matched only by its own three-digit code.
        Return bankSub(i支店コード, {"3283", "ﾄｶﾁｲｹﾀﾞﾁﾖｳﾉｳｷﾖｳ", "十勝池田町農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ｲｹﾀﾞ", "池田"})
    End Function

    Private Function bankListProc3285(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3285", "ﾄｶﾁﾀｶｼﾏﾉｳｷﾖｳ", "十勝高島農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3286(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3286", "ﾄﾖｺﾛﾁﾖｳﾉｳｷﾖｳ", "豊頃町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3287(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3287", "ｳﾗﾎﾛﾁﾖｳﾉｳｷﾖｳ", "浦幌町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3288(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3288", "ﾎﾝﾍﾞﾂﾁﾖｳﾉｳｷﾖｳ", "本別町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3289(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3289", "ｱｼﾖﾛﾁﾖｳﾉｳｷﾖｳ", "足寄町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3290(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3290", "ﾘｸﾍﾞﾂﾁﾖｳﾉｳｷﾖｳ", "陸別町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3297(ByVal i支店コード As String) As String
        ' In the katakana name, a hyphen-minus stands where the kanji column uses the long-vowel
        ' mark ー. Text compared against this katakana string must use the same hyphen form.
        Return bankSub(i支店コード, {"3297", "ｷﾀｵﾎ-ﾂｸﾉｳｷﾖｳ", "北オホーツク農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ｵｳﾑ", "雄武"})
    End Function

    Private Function bankListProc3301(ByVal i支店コード As String) As String
        ' Four contiguous triples, 001 to 004, fifteen elements in all. The kana and kanji forms
        ' follow the same hyphen-versus-ー pairing as the 3297 list.
        Return bankSub(i支店コード, {"3301", "ｵﾎ-ﾂｸﾊﾏﾅｽﾉｳｷﾖｳ", "オホーツクはまなす農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ｶﾐｼﾖｺﾂ", "上渚滑", "003", "ﾀｷﾉｳｴ", "滝上", "004", "ﾆｼｵｺﾂﾍﾟ", "西興部"})
    End Function

    Private Function bankListProc3303(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3303", "ｻﾛﾏﾁﾖｳﾉｳｷﾖｳ", "佐呂間町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3305(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3305", "ﾕｳﾍﾞﾂﾁﾖｳﾉｳｷﾖｳ", "湧別町農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ﾊﾞﾛｳ", "芭露"})
    End Function

    Private Function bankListProc3306(ByVal i支店コード As String) As String
        ' Five triples, eighteen elements. Codes 001 to 004 are followed by 006, so 005 has no
        ' entry.
        Return bankSub(i支店コード, {"3306", "ｴﾝﾕｳﾉｳｷﾖｳ", "えんゆう農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ﾅｶﾕｳﾍﾞﾂ", "中湧別", "003", "ｴﾝｶﾞﾙ", "遠軽", "004", "ﾏﾙｾﾂﾌﾟ", "丸瀬布", "006", "ｲｸﾀﾊﾗ", "生田原"})
    End Function

    Private Function bankListProc3317(ByVal i支店コード As String) As String
        ' This is the only list with no 001 triple. Its head-office entry, ﾎﾝﾃﾝ/本店, has code 100
        ' and comes last, after branches 002 to 008, keeping the codes in ascending order. A
        ' lookup of 001 therefore finds nothing here.
        Return bankSub(i支店コード, {"3317", "ｷﾀﾐﾗｲﾉｳｷﾖｳ", "きたみらい農協", "002", "ｵﾝﾈﾕ", "温根湯", "003", "ﾙﾍﾞｼﾍﾞ", "留辺蘂", "004", "ｵｹﾄ", "置戸", "005", "ｸﾝﾈﾂﾌﾟ", "訓子府", "006", "ｱｲﾉﾅｲ", "相内", "007", "ｶﾐﾄｺﾛ", "上常呂", "008", "ﾀﾝﾉ", "端野", "100", "ﾎﾝﾃﾝ", "本店"})
    End Function

    Private Function bankListProc3319(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3319", "ﾂﾍﾞﾂﾁﾖｳﾉｳｷﾖｳ", "津別町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3320(ByVal i支店コード As String) As String
        ' Two triples, 001 and 002, making nine elements.
        Return bankSub(i支店コード, {"3320", "ﾋﾞﾎﾛﾁﾖｳﾉｳｷﾖｳ", "美幌町農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ｵｵﾄﾞｵﾘ", "大通"})
    End Function

    Private Function bankListProc3321(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3321", "ﾒﾏﾝﾍﾞﾂﾁﾖｳﾉｳｷﾖｳ", "女満別町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3322(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3322", "ﾄｺﾛﾁﾖｳﾉｳｷﾖｳ", "常呂町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3326(ByVal i支店コード As String) As String
        ' The head-office entry again uses 本店. Codes 001 to 003 are followed by 005, so 004 is not
        ' listed; four triples make fifteen elements.
        Return bankSub(i支店コード, {"3326", "ｵﾎ-ﾂｸｱﾊﾞｼﾘﾉｳｷﾖｳ", "オホーツク網走農協", "001", "ﾎﾝﾃﾝ", "本店", "002", "ｷﾀﾊﾏ", "北浜", "003", "ｳﾊﾞﾗﾅｲ", "卯原内", "005", "ﾋｶﾞｼﾓｺﾄ", "東藻琴"})
    End Function

    Private Function bankListProc3328(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3328", "ｺｼﾐｽﾞﾁﾖｳﾉｳｷﾖｳ", "小清水町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3329(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3329", "ｼﾔﾘﾁﾖｳﾉｳｷﾖｳ", "斜里町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3330(ByVal i支店コード As String) As String
        ' Another single-triple list. The method suffixes skip values here, for example no
        ' function exists for 3331 to 3333.
        Return bankSub(i支店コード, {"3330", "ｷﾖｻﾄﾁﾖｳﾉｳｷﾖｳ", "清里町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3334(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, {"3334", "ｸｼﾛｵｵﾀﾉｳｷﾖｳ", "釧路太田農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

    Private Function bankListProc3335(ByVal i支店コード As String) As String
        ' This is the highest four-digit code in the file and uses the six-element single-branch
        ' shape. Like every function here, it adds no checking of its own: an empty or unmatched
        ' branch code reaches bankSub as is.
        Return bankSub(i支店コード, {"3335", "ﾊﾏﾅｶﾁﾖｳﾉｳｷﾖｳ", "浜中町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function

End Class
