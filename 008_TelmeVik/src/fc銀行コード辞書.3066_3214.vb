' Holds one private function per four-digit code. Each function builds a flat string array for its
' code and hands it, with the caller's branch code, to bankSub, then returns bankSub's result
' unchanged. Every array has the same layout: element 0 is the code, which also ends the method's
' name, elements 1 and 2 are a half-width katakana name and a kanji name, and the rest are triples
' of three-digit branch code, kana and kanji. So an array's length is always 3 + 3n. No state is
' shared: each call builds a fresh array, and the calls can come in any order. Because the
' functions are Private in a Partial class, only code of this same class can call them.
Partial Public Class fc銀行コード辞書
    ''' <summary>
    ''' The argument is passed through untouched, so any trimming, padding or validation of the
    ''' branch code happens only inside bankSub; "1" and "001" reach it as different strings.
    ''' </summary>
    Private Function bankListProc3066(ByVal i支店コード As String) As String
        ' Four branch triples, 001 through 004, follow the header, giving 3 + 4×3 = 15 elements;
        ' the same 15 elements are built whatever branch code is asked for.
        Return bankSub(i支店コード, New String() {"3066", "ﾊｺﾀﾞﾃｼｶﾒﾀﾞﾉｳｷﾖｳ", "函館市亀田農協", "001", "ﾎﾝﾃﾝ", "本店", "002", "ﾐﾊﾗ", "美原", "003", "ﾎﾝﾄﾞｵﾘ", "本通", "004", "ｷｷﾖｳ", "桔梗"})
    End Function
    ''' <summary>
    ''' Codes here are not contiguous: 005 to 007, 009, 010 and 012 are absent, and 100 comes last,
    ''' so an entry's position in the array says nothing about its numeric code.
    ''' </summary>
    Private Function bankListProc3068(ByVal i支店コード As String) As String
        ' The trailing underscores continue one array literal across lines, so the list is a
        ' single flat sequence. Adding a branch means inserting exactly three strings; dropping
        ' one would shift every later triple out of step.
        Return bankSub(i支店コード, New String() {"3068", "ｼﾝﾊｺﾀﾞﾃﾉｳｷﾖｳ", "新函館農協", "001", "ﾅﾅｴ", "七飯", "002", "ｵｵﾇﾏ", "大沼", "003", "ｵｵﾅｶﾔﾏ", "大中山", "004", "ｴｻｼ", "江差", _
                                               "008", "ｱﾂｻﾌﾞ", "厚沢部", "011", "ﾜｶﾏﾂ", "若松", "013", "ｾﾀﾅ", "瀬棚", "014", "ｼﾘｳﾁ", "知内", "015", "ｷｺﾅｲ", "木古内", _
                                               "016", "ｶﾐｲｿ", "上磯", "017", "ﾅﾅｴﾊﾏ", "七重浜", "018", "ﾊｺﾀﾞﾃ", "函館", "019", "ｵｵﾉ", "大野", "020", "ﾓﾘ", "森", _
                                               "021", "ﾔｸﾓ", "八雲", "100", "ﾎﾝﾃﾝ", "本店"})
    End Function
    Private Function bankListProc3086(ByVal i支店コード As String) As String
        ' The first branch triple is 002, so this array has no entry for 001. Readings in these
        ' arrays write small kana at full size, as in ｷﾖｳｺﾞｸ, so they will not equal readings
        ' spelled with small kana.
        Return bankSub(i支店コード, New String() {"3086", "ﾖｳﾃｲﾉｳｷﾖｳ", "ようてい農協", "002", "ｷﾖｳｺﾞｸ", "京極", "005", "ﾏﾂｶﾘ", "真狩", "007", "ﾗﾝｺｼ", "蘭越", "100", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3087(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3087", "ｷﾖｳﾜﾉｳｷﾖｳ", "きょうわ農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ｲﾜﾅｲ", "岩内", "003", "ﾊﾂﾀﾘ", "発足"})
    End Function
    Private Function bankListProc3094(ByVal i支店コード As String) As String
        ' Arrays with a single branch, like this one, hold six elements: the three header strings
        ' plus one triple for 001.
        Return bankSub(i支店コード, New String() {"3094", "ｼﾝｵﾀﾙﾉｳｷﾖｳ", "新おたる農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3095(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3095", "ﾖｲﾁﾁﾖｳﾉｳｷﾖｳ", "余市町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3103(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3103", "ﾄｳﾔｺﾉｳｷﾖｳ", "とうや湖農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3107(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3107", "ﾀﾞﾃｼﾉｳｷﾖｳ", "伊達市農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3112(ByVal i支店コード As String) As String
        ' The line break after "ﾄﾏｺﾏｲ" splits the 003 triple across two source lines; this is
        ' layout only, and the kanji on the next line still belongs to 003.
        Return bankSub(i支店コード, New String() {"3112", "ﾄﾏｺﾏｲｺｳｲｷﾉｳｷﾖｳ", "とまこまい広域農協", "001", "ｱﾂﾏ", "厚真", "003", "ﾄﾏｺﾏｲ", _
                                               "苫小牧", "004", "ﾊﾔｷﾀ", "早来", "005", "ﾎﾍﾞﾂ", "穂別", "006", "ｵｲﾜｹ", "追分", _
                                               "007", "ｼﾗｵｲ", "白老", "100", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3114(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3114", "ﾑｶﾜﾉｳｷﾖｳ", "鵡川農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3120(ByVal i支店コード As String) As String
        ' As with 3112, the 003 triple is split across the line break, and the triple after 001 is
        ' 003, so no 002 entry exists.
        Return bankSub(i支店コード, New String() {"3120", "ﾋﾞﾗﾄﾘﾁﾖｳﾉｳｷﾖｳ", "平取町農協", "001", "ﾎﾝｼﾖ", "本所", "003", "ﾌﾚﾅｲ", _
                                               "振内", "004", "ﾇｷﾍﾞﾂ", "貫気別", "005", "ﾋﾀﾞｶ", "日高"})
    End Function
    Private Function bankListProc3121(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3121", "ﾄﾐｶﾜﾉｳｷﾖｳ", "富川農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3122(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3122", "ﾓﾝﾍﾞﾂﾁﾖｳﾉｳｷﾖｳ", "門別町農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ｱﾂｶﾞ", "厚賀"})
    End Function
    Private Function bankListProc3124(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3124", "ﾆｲｶﾂﾌﾟﾁﾖｳﾉｳｷﾖｳ", "新冠町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3125(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3125", "ｼｽﾞﾅｲﾉｳｷﾖｳ", "しずない農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3126(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3126", "ﾐﾂｲｼﾉｳｷﾖｳ", "みついし農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3129(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3129", "ﾋﾀﾞｶﾋｶﾞｼﾉｳｷﾖｳ", "ひだか東農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3133(ByVal i支店コード As String) As String
        ' This is the largest array in the file, with 22 branch triples and so 3 + 22×3 = 69
        ' elements. Codes 003, 008, 009, 015, 017, 019, 022, 023, 025 and 028 are absent.
        Return bankSub(i支店コード, New String() {"3133", "ｻﾂﾎﾟﾛｼﾉｳｷﾖｳ", "札幌市農協", "001", "ﾎﾝﾃﾝ", "本店", "002", "ｷｸｽｲﾓﾄﾏﾁ", "菊水元町", "004", "ﾐﾅﾐ", "南", _
                                               "005", "ﾋﾗｷﾞｼ", "平岸", "006", "ｼﾛｲｼ", "白石", "007", "ｺﾄﾆ", "琴似", _
                                               "010", "ﾋｶﾞｼｼﾛｲｼ", "東白石", "011", "ﾃｲﾈ", "手稲", "012", "ﾆｼﾏﾁ", "西町", _
                                               "013", "ﾆｼﾉ", "西野", "014", "ﾊﾂｻﾑ", "発寒", "016", "ｶﾜｿﾞｴ", "川沿", _
                                               "018", "ﾁﾕｳｵｳ", "中央", "020", "ﾂｷｻﾑ", "月寒", "021", "ｷﾖﾀ", "清田", _
                                               "024", "ｱﾂﾍﾞﾂ", "厚別", "026", "ｶﾜｼﾓ", "川下", "027", "ｷﾀｻﾂﾎﾟﾛ", "北札幌", "029", "ｼﾉﾛ", "篠路", _
                                               "030", "ｼﾝｺﾄﾆ", "新琴似", "031", "ﾄﾝﾃﾞﾝ", "屯田", "032", "ｵｶﾀﾞﾏ", "丘珠"})
    End Function
    Private Function bankListProc3139(ByVal i支店コード As String) As String
        ' Eleven triples ending with 100; 004, 009 and 012 are skipped, and the 006 triple is
        ' split across the line break after its kana.
        Return bankSub(i支店コード, New String() {"3139", "ﾄﾞｳｵｳﾉｳｷﾖｳ", "道央農協", "001", "ｷﾀﾋﾛｼﾏ", "北広島", "002", "ｾｲﾌﾞ", "西部", _
                                               "003", "ｵｵﾏｶﾞﾘ", "大曲", "005", "ｴﾍﾞﾂ", "江別", "006", "ｺﾞﾁﾖｳﾒ", _
                                               "五丁目", "007", "ﾉﾂﾎﾟﾛ", "野幌", "008", "ｵｵｱｻ", "大麻", "010", "ｱｲｵｲ", "相生", _
                                               "011", "ﾁﾄｾ", "千歳", "013", "ﾋｶﾞｼﾁﾄｾ", "東千歳", "100", "ﾎﾝﾃﾝ", "本店"})
    End Function
    Private Function bankListProc3142(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3142", "ｲｼｶﾘｼﾉｳｷﾖｳ", "石狩市農協", "001", "ﾎﾝﾃﾝ", "本店", "002", "ﾊﾞﾝﾅｸﾞﾛ", "花畔"})
    End Function
    Private Function bankListProc3145(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3145", "ｷﾀｲｼｶﾘﾉｳｷﾖｳ", "北石狩農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ﾆｼﾄｳﾍﾞﾂ", "西当別", _
                                               "003", "ｱﾂﾀ", "厚田"})
    End Function
    Private Function bankListProc3147(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3147", "ｼﾝｼﾉﾂﾑﾗﾉｳｷﾖｳ", "新篠津村農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3154(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3154", "ｻﾂﾗｸﾉｳｷﾖｳ", "サツラク農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3156(ByVal i支店コード As String) As String
        ' The kanji for 006 carries a suffix that its kana lacks, so the two name fields of a
        ' triple need not match each other in content or length.
        Return bankSub(i支店コード, New String() {"3156", "ｲﾜﾐｻﾞﾜﾉｳｷﾖｳ", "いわみざわ農協", "001", "ﾎﾝｼﾖ", "本所", "006", "ﾐｿﾉ", "美園出張所", _
                                               "007", "ｲﾜﾐｻﾞﾜ", "岩見沢", "008", "ﾎﾛﾑｲ", "幌向", "009", "ｷﾀﾑﾗ", "北村", _
                                               "010", "ｵｵﾄﾐ", "大富", "011", "ﾐｶｻ", "三笠", "013", "ｸﾘｻﾜ", "栗沢"})
    End Function
    Private Function bankListProc3161(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3161", "ﾅﾝﾎﾟﾛﾁﾖｳﾉｳｷﾖｳ", "南幌町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3164(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3164", "ﾋﾞﾊﾞｲｼﾉｳｷﾖｳ", "美唄市農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3165(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3165", "ﾐﾈﾉﾌﾞﾉｳｷﾖｳ", "峰延農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3168(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3168", "ﾂｷｶﾞﾀﾁﾖｳﾉｳｷﾖｳ", "月形町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3170(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3170", "ﾅｶﾞﾇﾏﾉｳｷﾖｳ", "ながぬま農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ｷﾀﾅｶﾞﾇﾏ", "北長沼"})
    End Function
    Private Function bankListProc3172(ByVal i支店コード As String) As String
        ' The kanji names of 002 and 004 also carry a suffix that is missing from the kana, as
        ' with 006 in 3156.
        Return bankSub(i支店コード, New String() {"3172", "ｿﾗﾁﾐﾅﾐﾉｳｷﾖｳ", "そらち南農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ﾂｷﾞﾀﾃ", "継立出張所", _
                                               "003", "ﾕﾆ", "由仁", "004", "ﾐｶﾜ", "三川出張所"})
    End Function
    Private Function bankListProc3173(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3173", "ﾕｳﾊﾞﾘｼﾉｳｷﾖｳ", "夕張市農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3175(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3175", "ｼﾝｽﾅｶﾞﾜﾉｳｷﾖｳ", "新砂川農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ﾅｲｴ", "奈井江"})
    End Function
    Private Function bankListProc3177(ByVal i支店コード As String) As String
        ' Six triples; 004 is the only gap between 001 and 007.
        Return bankSub(i支店コード, New String() {"3177", "ﾀｷｶﾜﾉｳｷﾖｳ", "たきかわ農協", "001", "ﾎﾝﾃﾝ", "本店", "002", "ﾀｷﾉｶﾜ", "滝の川", _
                                               "003", "ｱｶﾋﾞﾗ", "赤平", "005", "ｴﾍﾞｵﾂ", "江部乙", "006", "ｱｼﾍﾞﾂ", "芦別", _
                                               "007", "ｱｼﾍﾞﾂﾁﾕｳｵｳ", "芦別中央"})
    End Function
    Private Function bankListProc3181(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3181", "ﾋﾟﾝﾈﾉｳｷﾖｳ", "ピンネ農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ｶｹﾞﾂ", "花月", _
                                               "003", "ｳﾗｳｽ", "浦臼"})
    End Function
    Private Function bankListProc3188(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3188", "ｷﾀｲﾌﾞｷﾉｳｷﾖｳ", "北いぶき農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ﾓｾｳｼ", "妹背牛", _
                                               "003", "ﾇﾏﾀ", "沼田"})
    End Function
    Private Function bankListProc3189(ByVal i支店コード As String) As String
        ' Eight triples; codes 002, 006 and 009 are skipped, so a request for any of them finds no
        ' triple in this array.
        Return bankSub(i支店コード, New String() {"3189", "ｷﾀｿﾗﾁﾉｳｷﾖｳ", "きたそらち農協", "001", "ﾎﾝｼﾖ", "本所", "003", "ｵﾄｴ", "音江", _
                                               "004", "ﾌｶｶﾞﾜ", "深川", "005", "ｵｻﾑﾅｲ", "納内", "007", "ﾀﾄﾞｼ", "多度志", _
                                               "008", "ｳﾘﾕｳ", "雨竜", "010", "ﾎｸﾘﾕｳ", "北竜", "011", "ﾎﾛｶﾅｲ", "幌加内"})
    End Function
    Private Function bankListProc3200(ByVal i支店コード As String) As String
        ' Three triples; 002 is skipped between 001 and 003.
        Return bankSub(i支店コード, New String() {"3200", "ﾐﾅﾐﾙﾓｲﾉｳｷﾖｳ", "南るもい農協", "001", "ﾎﾝｼﾖ", "本所", "003", "ﾏｼｹ", "増毛", _
                                               "004", "ｵﾋﾞﾗ", "小平"})
    End Function
    Private Function bankListProc3201(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3201", "ﾄﾏﾏｴﾁﾖｳﾉｳｷﾖｳ", "苫前町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3202(ByVal i支店コード As String) As String
        ' Three consecutive triples, 001 to 003, giving 12 elements.
        Return bankSub(i支店コード, New String() {"3202", "ｵﾛﾛﾝﾉｳｷﾖｳ", "オロロン農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ｼﾖｻﾝﾍﾞﾂ", "初山別", _
                                               "003", "ｴﾝﾍﾞﾂ", "遠別"})
    End Function
    Private Function bankListProc3206(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3206", "ﾃｼｵﾁﾖｳﾉｳｷﾖｳ", "天塩町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3208(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() {"3208", "ﾎﾛﾉﾍﾞﾁﾖｳﾉｳｷﾖｳ", "幌延町農協", "001", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3210(ByVal i支店コード As String) As String
        ' Nineteen triples. As in 3068 and 3139, 100 sits last after the highest two-digit-range
        ' code, here 023, and 005, 007, 008, 016 and 019 are skipped. Within every array in this
        ' file the branch codes are unique and appear in ascending order.
        Return bankSub(i支店コード, New String() {"3210", "ｱｻﾋｶﾜﾉｳｷﾖｳ", "あさひかわ農協", "001", "ｱｻﾋｶﾜﾁﾕｳｵｳ", "旭川中央", "002", "ﾎｸﾌﾞ", _
                                               "北部", "003", "ｶｸﾞﾗ", "神楽", "004", "ﾁｶﾌﾞﾐ", "近文", "006", "ｽｴﾋﾛ", "末広", _
                                               "009", "ﾐﾄﾞﾘｶﾞｵｶ", "緑が丘", "010", "ｺｳｾｲﾋﾞﾖｳｲﾝ", "厚生病院", "011", "ﾅｶﾞﾔﾏ", "永山", _
                                               "012", "ﾅｶﾞﾔﾏﾆｼ", "永山西", "013", "ｷﾖｸｾｲ", "旭正", "014", "ﾄﾖｵｶ", "豊岡", _
                                               "015", "ﾄｳｺｳ", "東光", "017", "ｶﾑｲ", "神居", "018", "ﾆｼｶﾑｲ", "西神居", _
                                               "020", "ﾁﾕｳﾜ", "忠和", "021", "ｴﾀﾝﾍﾞﾂ", "江丹別", "022", "ｷﾀﾉ", "北野", _
                                               "023", "ｼﾕﾝｺｳﾀﾞｲ", "春光台", "100", "ﾎﾝｼﾖ", "本所"})
    End Function
    Private Function bankListProc3214(ByVal i支店コード As String) As String
        ' The final array holds two triples, 001 and 002, for 9 elements. The blank line that
        ' follows has no effect on the returned value.
        Return bankSub(i支店コード, New String() {"3214", "ﾀｲｾﾂﾉｳｷﾖｳ", "たいせつ農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ﾀｶｽ", "鷹栖"})

    End Function

End Class
