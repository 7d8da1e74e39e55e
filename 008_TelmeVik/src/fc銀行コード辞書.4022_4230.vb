' Returns a string for a three-digit branch code within one four-digit institution code, from 4022
' to 4230, with one private function per institution code. Each function builds a new string array
' of repeating triples: code, half-width katakana name, kanji name. The first triple carries the
' four-digit code matching the function's own suffix, and the remaining triples carry branch codes
' in ascending order. The branch code and the array go together to bankSub, and whatever bankSub
' returns becomes the function's result. These functions keep no state of their own, so they can
' be called in any order.
Partial Public Class fc銀行コード辞書
    ''' <summary>
    ''' The result is set by assigning to the function name, which is how Visual Basic sets a return
    ''' value when no Return statement is used. This table holds two triples, six strings: the 4022
    ''' header and the single branch 001, so 001 is the only branch code it lists.
    ''' </summary>
    Private Function bankListProc4022(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4022 = bankSub(i支店コード, _
                New String() { _
                   "4022", "ｱﾏﾙﾒﾏﾁﾉｳｷﾖｳ", "余目町農協", _
                   "001", "ﾎﾝｼﾖ", "本所" _
                   })
    End Function

    ''' <summary>
    ''' Ten branch triples follow the header, giving 33 strings (3 + 10 × 3). Codes skip values such
    ''' as 003 and 005, so a maintainer adding a branch must place its triple by code value. Callers
    ''' cannot assume consecutive numbering.
    ''' </summary>
    Private Function bankListProc4027(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4027 = bankSub(i支店コード, _
                New String() { _
                   "4027", "ｼﾖｳﾅｲﾐﾄﾞﾘﾉｳｷﾖｳ", "庄内みどり農協", _
                   "001", "ﾎﾝｼﾖ", "本所", _
                   "002", "ｻｶﾀﾁﾕｳｵｳ", "酒田中央", _
                   "004", "ﾓﾄﾀﾃ", "本楯", _
                   "011", "ｻｶﾀ", "酒田", _
                   "016", "ﾕｻﾞ", "遊佐", _
                   "021", "ﾌｸｳﾗ", "吹浦", _
                   "022", "ﾔﾜﾀ", "八幡", _
                   "026", "ﾋﾗﾀﾁﾕｳｵｳ", "平田中央", _
                   "028", "ﾏﾂﾔﾏ", "松山", _
                   "031", "ｻｶﾀﾋｶﾞｼ", "酒田ひがし" _
                   })
    End Function

    ''' <summary>
    ''' Two branches, 001 and 003, make nine strings. The kana ﾎﾝｼﾖ writes the small kana as a
    ''' full-size ﾖ, as every kana name in these tables does. Any caller comparing kana text must
    ''' use that same form, not ﾎﾝｼｮ.
    ''' </summary>
    Private Function bankListProc4036(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4036 = bankSub(i支店コード, _
                New String() { _
                   "4036", "ｻｶﾀｼｿﾃﾞｳﾗﾉｳｷﾖｳ", "酒田市袖浦農協", _
                   "001", "ﾎﾝｼﾖ", "本所", _
                   "003", "ﾐﾔﾉｳﾗ", "宮野浦" _
                   })
    End Function

    ''' <summary>
    ''' Nineteen branches make 60 strings. Entry 037 mixes full-width Latin letters into its kanji
    ''' column while its kana column spells them out. The third column is therefore display text,
    ''' not strictly kanji.
    ''' </summary>
    Private Function bankListProc4047(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4047 = bankSub(i支店コード, _
                New String() { _
                   "4047", "ｼﾝﾌｸｼﾏﾉｳｷﾖｳ", "新ふくしま農協", _
                   "001", "ﾎﾝﾃﾝ", "本店", _
                   "003", "ｼﾝﾘﾖｳ", "信陵", _
                   "004", "ｼﾐｽﾞ", "清水", _
                   "005", "ﾎｸｼﾝ", "北信", _
                   "010", "ﾜﾀﾘ", "渡利", _
                   "012", "ﾄｳﾌﾞ", "東部", _
                   "016", "ｽｷﾞﾉﾒ", "すぎのめ", _
                   "017", "ﾆｼ", "西", _
                   "020", "ﾐﾅﾐ", "南", _
                   "025", "ｲｲｻﾞｶﾐﾅﾐ", "飯坂南", _
                   "026", "ｲｲｻﾞｶﾋｶﾞｼ", "飯坂東", _
                   "028", "ﾓﾆﾜ", "茂庭", _
                   "029", "ﾆﾜｻｶ", "庭坂", _
                   "032", "ﾉﾀﾞ", "野田", _
                   "034", "ﾏﾂｶﾜ", "松川", _
                   "037", "ｼﾞｴｲｴｲﾋﾞﾙ", "ＪＡビル出張所", _
                   "038", "ｶﾜﾏﾀ", "川俣", _
                   "039", "ﾔﾏｷﾔ", "山木屋", _
                   "040", "ｲｲﾉ", "飯野" _
                   })
    End Function

    ''' <summary>
    ''' This is the largest table in this part, with 31 branches and 96 strings. The kana for 020 is
    ''' 15 characters long because each voiced mark ﾞ is a separate half-width character. Any length
    ''' or width limit applied to kana text counts those marks too.
    ''' </summary>
    Private Function bankListProc4064(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4064 = bankSub(i支店コード, _
                New String() { _
                   "4064", "ﾀﾞﾃﾐﾗｲﾉｳｷﾖｳ", "伊達みらい農協", _
                   "001", "ﾎﾝﾃﾝ", "本店", _
                   "002", "ﾎﾊﾞﾗｿｳｺﾞｳ", "保原総合", _
                   "003", "ｵｵﾀ", "大田", _
                   "004", "ｶﾐﾎﾊﾞﾗ", "上保原", _
                   "005", "ﾊｼﾗｻﾞﾜ", "柱沢", _
                   "006", "ﾄﾐﾅﾘ", "富成", _
                   "007", "ｺｵﾘｿｳｺﾞｳ", "桑折総合", _
                   "008", "ﾑﾂｱｲ", "睦合", _
                   "010", "ﾊﾝﾀﾞ", "半田", _
                   "011", "ﾀﾞﾝｻﾞｷ", "伊達崎", _
                   "012", "ｸﾆﾐｿｳｺﾞｳ", "国見総合", _
                   "013", "ｺｻｶ", "小坂", _
                   "014", "ﾓﾘｴﾉ", "森江野", _
                   "015", "ｵｵｷﾄﾞ", "大木戸", _
                   "016", "ｵｵｴﾀﾞ", "大枝", _
                   "018", "ﾀﾞﾃｿｳｺﾞｳ", "伊達総合", _
                   "019", "ﾅｶﾞｵｶ", "長岡", _
                   "020", "ﾘﾖｳｾﾞﾝｶｹﾀﾞｿｳｺﾞｳ", "霊山掛田総合", _
                   "021", "ﾘﾖｳｾﾞﾝ", "霊山", _
                   "022", "ｲｼﾄﾞ", "石戸", _
                   "023", "ｵｸﾞﾆ", "小国", _
                   "024", "ﾂｷﾀﾞﾃｿｳｺﾞｳ", "月舘総合", _
                   "025", "ｵﾃﾞ", "小手", _
                   "026", "ﾔﾅｶﾞﾜｿｳｺﾞｳ", "梁川総合", _
                   "027", "ｱﾜﾉ", "粟野", _
                   "028", "ｾｷﾓﾄ", "堰本", _
                   "029", "ｼﾗﾈ", "白根", _
                   "030", "ﾔﾏﾌﾆﾕｳ", "山舟生", _
                   "031", "ﾄﾐﾉ", "富野", _
                   "032", "ｲｻｻﾞﾜ", "五十沢", _
                   "033", "ﾋｶﾞｼｵｵｴﾀﾞ", "東大枝" _
                   })
    End Function

    ''' <summary>
    ''' Nine branches make 30 strings. To add a branch, insert its triple in code order and keep a
    ''' comma after every string except the last. If one string is dropped, every later triple
    ''' shifts out of its slot and codes end up paired with the wrong names.
    ''' </summary>
    Private Function bankListProc4069(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4069 = bankSub(i支店コード, _
                New String() { _
                   "4069", "ﾐﾁﾉｸｱﾀﾞﾁﾉｳｷﾖｳ", "みちのく安達農協", _
                   "001", "ﾎﾝﾃﾝ", "本店", _
                   "002", "ﾆﾎﾝﾏﾂ", "二本松", _
                   "007", "ｱﾀﾞﾁ", "安達", _
                   "011", "ｲﾜｼﾛ", "岩代", _
                   "014", "ﾄｳﾜ", "東和", _
                   "019", "ﾓﾄﾐﾔ", "本宮", _
                   "023", "ｼﾗｻﾜ", "白沢", _
                   "026", "ｵｵﾀﾏ", "大玉", _
                   "027", "ﾆﾎﾝﾏﾂﾐﾅﾐ", "二本松南" _
                   })
    End Function

    ''' <summary>
    ''' Twenty branches make 63 strings. Codes run from 001 to 036 with gaps, for example no 002 or
    ''' 004.
    ''' </summary>
    Private Function bankListProc4076(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4076 = bankSub(i支店コード, _
                New String() { _
                   "4076", "ｺｵﾘﾔﾏｼﾉｳｷﾖｳ", "郡山市農協", _
                   "001", "ﾎﾝﾃﾝ", "本店", _
                   "003", "ﾀﾑﾗ", "田村", _
                   "005", "ﾌﾀｾ", "二瀬", _
                   "006", "ﾅｶﾀ", "中田", _
                   "010", "ﾆｼﾀﾞ", "西田", _
                   "011", "ﾌｸﾔﾏ", "富久山", _
                   "012", "ｱｻｶ", "安積", _
                   "014", "ｺｵﾘﾔﾏ", "郡山", _
                   "015", "ﾄﾐﾀ", "富田", _
                   "018", "ﾊｶﾞ", "芳賀", _
                   "019", "ｵｳｾｶﾀﾋﾗ", "逢瀬片平", _
                   "020", "ｶﾀﾋﾗ", "片平", _
                   "022", "ｺﾅﾝﾋｶﾞｼ", "湖南東", _
                   "026", "ｺﾅﾝﾆｼ", "湖南西", _
                   "028", "ｵｵﾂｷ", "大槻", _
                   "029", "ﾐﾎﾀ", "三穂田", _
                   "031", "ｷｸﾀ", "喜久田", _
                   "032", "ｱﾀﾐ", "熱海", _
                   "035", "ﾋﾜﾀﾞ", "日和田", _
                   "036", "ﾐﾖﾀ", "御代田" _
                   })
    End Function

    ''' <summary>
    ''' Eleven branches make 36 strings. The ﾎﾝﾃﾝ triple sits at 010, not 001, so the name found at
    ''' a given branch code depends on which institution's table it comes from.
    ''' </summary>
    Private Function bankListProc4091(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4091 = bankSub(i支店コード, _
                New String() { _
                   "4091", "ｽｶｶﾞﾜｲﾜｾﾉｳｷﾖｳ", "すかがわ岩瀬農協", _
                   "001", "ﾄｳﾌﾞ", "東部", _
                   "005", "ﾆｼﾌﾞｸﾛ", "西袋", _
                   "006", "ﾆｲﾀﾞ", "仁井田", _
                   "007", "ｲﾅﾀﾞ", "稲田", _
                   "008", "ｵｵﾋｶﾞｼ", "大東", _
                   "010", "ﾎﾝﾃﾝ", "本店", _
                   "011", "ﾅｶﾞﾇﾏ", "長沼", _
                   "014", "ｶｶﾞﾐｲｼ", "鏡石", _
                   "015", "ｲﾜｾ", "岩瀬", _
                   "017", "ﾃﾝｴｲ", "天栄", _
                   "021", "ﾕﾓﾄ", "湯本" _
                   })
    End Function

    ''' <summary>
    ''' Six branches make 21 strings. Codes jump from 001 straight to 007.
    ''' </summary>
    Private Function bankListProc4104(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4104 = bankSub(i支店コード, _
                New String() { _
                   "4104", "ｱﾌﾞｸﾏｲｼｶﾜﾉｳｷﾖｳ", "あぶくま石川農協", _
                   "001", "ﾎﾝﾃﾝ", "本店", _
                   "007", "ｲｼｶﾜ", "石川", _
                   "008", "ﾀﾏｶﾜ", "玉川", _
                   "010", "ﾋﾗﾀ", "平田", _
                   "012", "ｱｻｶﾜ", "浅川", _
                   "013", "ﾌﾙﾄﾞﾉ", "古殿" _
                   })
    End Function

    ''' <summary>
    ''' Eleven branches make 36 strings. Entry 004 has a one-character kanji name, so names of any
    ''' length, down to one character, appear in the third slot.
    ''' </summary>
    Private Function bankListProc4125(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4125 = bankSub(i支店コード, _
                New String() { _
                   "4125", "ﾀﾑﾗﾉｳｷﾖｳ", "たむら農協", _
                   "001", "ﾎﾝﾃﾝ", "本店", _
                   "002", "ﾅﾅｺﾞｳ", "七郷", _
                   "004", "ｳﾂｼ", "移", _
                   "006", "ﾌﾈﾋｷ", "船引", _
                   "008", "ﾐﾊﾙ", "三春", _
                   "009", "ｻｸﾗ", "桜", _
                   "016", "ﾀｷﾈ", "滝根", _
                   "017", "ｵｵｺﾞｴ", "大越", _
                   "018", "ﾐﾔｺｼﾞ", "都路", _
                   "019", "ﾄｷﾜ", "常葉", _
                   "020", "ｵﾉ", "小野" _
                   })
    End Function

    ''' <summary>
    ''' Eight branches make 27 strings. As in the 4022 and 4027 tables, the kana at 001 is ﾎﾝｼﾖ
    ''' rather than ﾎﾝﾃﾝ.
    ''' </summary>
    Private Function bankListProc4130(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4130 = bankSub(i支店コード, _
                New String() { _
                   "4130", "ｼﾗｶﾜﾉｳｷﾖｳ", "白河農協", _
                   "001", "ﾎﾝｼﾖ", "本所", _
                   "002", "ｼﾗｶﾜ", "白河", _
                   "007", "ﾆｼｺﾞｳ", "西郷", _
                   "008", "ﾋｶﾞｼ", "東", _
                   "011", "ｲｽﾞﾐｻﾞｷ", "泉崎", _
                   "012", "ﾅｶｼﾞﾏ", "中島", _
                   "014", "ﾐｶﾐ", "三神", _
                   "016", "ﾀｲｼﾝ", "大信" _
                   })
    End Function

    ''' <summary>
    ''' Seven branches make 24 strings. Codes jump from 013 to 100, and 100 comes last. Because
    ''' every code has three digits, the order is the same whether codes are compared as text or as
    ''' numbers.
    ''' </summary>
    Private Function bankListProc4132(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4132 = bankSub(i支店コード, _
                New String() { _
                   "4132", "ﾄｳｻﾞｲｼﾗｶﾜﾉｳｷﾖｳ", "東西しらかわ農協", _
                   "001", "ｵﾓﾃｺﾞｳ", "表郷", _
                   "003", "ﾔﾌﾞｷﾁﾕｳｵｳ", "矢吹中央", _
                   "004", "ﾀﾅｸﾞﾗ", "棚倉", _
                   "008", "ﾔﾏﾂﾘ", "矢祭", _
                   "011", "ﾊﾅﾜ", "塙", _
                   "013", "ｻﾒｶﾞﾜ", "鮫川", _
                   "100", "ﾎﾝﾃﾝ", "本店" _
                   })
    End Function

    ''' <summary>
    ''' Nine branches make 30 strings. Codes run from 001 to 020.
    ''' </summary>
    Private Function bankListProc4148(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4148 = bankSub(i支店コード, _
                New String() { _
                   "4148", "ｱｲﾂﾞﾉｳｷﾖｳ", "あいづ農協", _
                   "001", "ﾎﾝﾃﾝ", "本店", _
                   "003", "ﾐﾅﾄ", "湊", _
                   "005", "ﾓﾝﾃﾞﾝ", "門田", _
                   "008", "ｱｲﾂﾞﾜｶﾏﾂ", "会津若松", _
                   "009", "ｷﾀｱｲﾂﾞ", "北会津", _
                   "012", "ﾊﾞﾝﾀﾞｲ", "磐梯", _
                   "015", "ｲﾅﾜｼﾛﾁﾕｳｵｳ", "猪苗代中央", _
                   "019", "ｲﾅﾜｼﾛﾋｶﾞｼ", "猪苗代東", _
                   "020", "ｶﾜﾋｶﾞｼ", "河東" _
                   })
    End Function

    ''' <summary>
    ''' Ten branches make 33 strings. For 021 the kanji carries a suffix that the kana omits, so the
    ''' kana and kanji columns are not exact transliterations of each other.
    ''' </summary>
    Private Function bankListProc4160(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4160 = bankSub(i支店コード, _
                New String() { _
                   "4160", "ｱｲﾂﾞｲｲﾃﾞﾉｳｷﾖｳ", "会津いいで農協", _
                   "001", "ﾎﾝﾃﾝ", "本店", _
                   "002", "ｷﾀｶﾀﾁﾕｳｵｳ", "喜多方中央", _
                   "003", "ｷﾀｶﾀｿｳｺﾞｳ", "喜多方総合", _
                   "010", "ｱﾂｼｵｶﾉｳ", "熱塩加納", _
                   "011", "ｷﾀｼｵﾊﾞﾗ", "北塩原", _
                   "013", "ｼｵｶﾜｿｳｺﾞｳ", "塩川総合", _
                   "017", "ﾔﾏﾄｿｳｺﾞｳ", "山都総合", _
                   "018", "ﾆｼｱｲﾂﾞｿｳｺﾞｳ", "西会津総合", _
                   "021", "ｵｸｶﾞﾜ", "奥川出張所", _
                   "023", "ﾀｶｻﾄ", "高郷" _
                   })
    End Function

    ''' <summary>
    ''' Fourteen branches make 45 strings. The ﾎﾝﾃﾝ triple is placed last at 050, after 024, in line
    ''' with the ascending code order.
    ''' </summary>
    Private Function bankListProc4175(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4175 = bankSub(i支店コード, _
                New String() { _
                   "4175", "ｱｲﾂﾞﾐﾄﾞﾘﾉｳｷﾖｳ", "会津みどり農協", _
                   "001", "ﾊﾞﾝｹﾞｿｳｺﾞｳ", "坂下総合", _
                   "002", "ﾜｶﾐﾔ", "若宮", _
                   "003", "ｶﾅｶﾞﾐ", "金上", _
                   "007", "ﾋﾛｾ", "広瀬", _
                   "009", "ﾔﾅｲﾂﾞｿｳｺﾞｳ", "柳津総合", _
                   "011", "ﾐｼﾏｿｳｺﾞｳ", "三島総合", _
                   "012", "ｼﾖｳﾜｿｳｺﾞｳ", "昭和総合", _
                   "014", "ｶﾈﾔﾏｿｳｺﾞｳ", "金山総合", _
                   "016", "ﾀｶﾀﾞｿｳｺﾞｳ", "高田総合", _
                   "020", "ﾅｶﾞｲﾉ", "永井野", _
                   "022", "ﾎﾝｺﾞｳｿｳｺﾞｳ", "本郷総合", _
                   "023", "ﾆｲﾂﾙｿｳｺﾞｳ", "新鶴総合", _
                   "024", "ﾕｶﾞﾜｿｳｺﾞｳ", "湯川総合", _
                   "050", "ﾎﾝﾃﾝ", "本店" _
                   })
    End Function

    ''' <summary>
    ''' Eight branches make 27 strings. Codes run from 001 to 015.
    ''' </summary>
    Private Function bankListProc4189(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4189 = bankSub(i支店コード, _
                New String() { _
                   "4189", "ｱｲﾂﾞﾐﾅﾐﾉｳｷﾖｳ", "会津みなみ農協", _
                   "001", "ﾎﾝﾃﾝ", "本店", _
                   "002", "ﾀｼﾞﾏ", "田島", _
                   "003", "ｼﾓｺﾞｳ", "下郷", _
                   "006", "ﾀﾃｲﾜ", "舘岩", _
                   "007", "ｲﾅ", "伊南", _
                   "008", "ﾅﾝｺﾞｳ", "南郷", _
                   "011", "ﾀﾀﾞﾐ", "只見", _
                   "015", "ﾋﾉｴﾏﾀ", "檜枝岐" _
                   })
    End Function

    ''' <summary>
    ''' Nineteen branches make 60 strings. The kana ｲｲﾉ also appears in the 4047 table at 040, and
    ''' ｷｸﾀ appears in the 4076 table at 031. A kana name alone therefore does not identify a
    ''' branch; the institution code and branch code together do.
    ''' </summary>
    Private Function bankListProc4196(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4196 = bankSub(i支店コード, _
                New String() { _
                   "4196", "ｲﾜｷｼﾉｳｷﾖｳ", "いわき市農協", _
                   "001", "ﾎﾝﾃﾝ", "本店", _
                   "002", "ｶﾍﾞﾔ", "神谷", _
                   "003", "ｲｲﾉ", "飯野", _
                   "004", "ﾀｶｸ", "高久", _
                   "006", "ﾅﾂｲ", "夏井", _
                   "007", "ｸｻﾉ", "草野", _
                   "008", "ﾋﾗｸﾎﾞ", "平窪", _
                   "014", "ｳﾁｺﾞｳ", "内郷", _
                   "017", "ﾖｼﾏ", "好間", _
                   "018", "ｵｶﾞﾜ", "小川", _
                   "019", "ﾐﾜ", "三和", _
                   "020", "ｵｵﾉ", "大野", _
                   "021", "ｶﾜﾏｴ", "川前", _
                   "022", "ﾋｻﾉﾊﾏ", "久之浜", _
                   "023", "ｵｵｳﾗ", "大浦", _
                   "024", "ｷｸﾀ", "菊田", _
                   "027", "ﾅｺｿ", "勿来", _
                   "030", "ﾀﾋﾞﾄ", "田人", _
                   "081", "ﾄｵﾉ", "遠野" _
                   })
    End Function

    ''' <summary>
    ''' Seven branches make 24 strings. The kana ﾀﾏｶﾞﾜ here differs by one voiced mark from ﾀﾏｶﾜ in
    ''' the 4104 table, so kana comparisons must match exactly.
    ''' </summary>
    Private Function bankListProc4197(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4197 = bankSub(i支店コード, _
                New String() { _
                   "4197", "ｲﾜｷﾁﾕｳﾌﾞﾉｳｷﾖｳ", "いわき中部農協", _
                   "001", "ﾎﾝﾃﾝ", "本店", _
                   "002", "ｵﾅﾊﾏ", "小名浜", _
                   "003", "ﾀﾏｶﾞﾜ", "玉川", _
                   "005", "ｶｼﾏ", "鹿島", _
                   "006", "ｲｽﾞﾐ", "泉", _
                   "007", "ﾜﾀﾅﾍﾞ", "渡辺", _
                   "008", "ｼﾞﾖｳﾊﾞﾝ", "常磐" _
                   })
    End Function

    ''' <summary>
    ''' Ten branches make 33 strings. The ﾎﾝﾃﾝ triple is at 010, between 008 and 011.
    ''' </summary>
    Private Function bankListProc4220(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4220 = bankSub(i支店コード, _
                New String() { _
                   "4220", "ﾌﾀﾊﾞﾉｳｷﾖｳ", "ふたば農協", _
                   "001", "ﾌﾀﾊﾞ", "双葉", _
                   "002", "ﾅﾐｴ", "浪江", _
                   "006", "ﾂｼﾏ", "津島", _
                   "008", "ｶﾂﾗｵ", "葛尾", _
                   "010", "ﾎﾝﾃﾝ", "本店", _
                   "011", "ｵｵｸﾏ", "大熊", _
                   "012", "ﾋﾛﾉ", "広野", _
                   "013", "ﾅﾗﾊ", "楢葉", _
                   "014", "ﾄﾐｵｶ", "富岡", _
                   "016", "ｶﾜｳﾁ", "川内" _
                   })
    End Function

    ''' <summary>
    ''' Twelve branches make 39 strings, with 100 last after 027. The blank line before End Function
    ''' has no effect; the value assigned to the function name is still what the caller receives.
    ''' </summary>
    Private Function bankListProc4230(ByVal i支店コード As String) As String

        '**********档温瞳劣沼**********
        bankListProc4230 = bankSub(i支店コード, _
                New String() { _
                   "4230", "ｿｳﾏﾉｳｷﾖｳ", "そうま農協", _
                   "001", "ｶｼﾏｿｳｺﾞｳ", "鹿島総合", _
                   "004", "ｶﾐﾏﾉ", "上真野", _
                   "005", "ｼﾝﾁｿｳｺﾞｳ", "新地総合", _
                   "008", "ｿｳﾏﾅｶﾑﾗｿｳｺﾞｳ", "相馬中村総合", _
                   "016", "ﾅｶﾑﾗﾐﾅﾐ", "中村みなみ", _
                   "018", "ﾊﾗﾏﾁｿｳｺﾞｳ", "原町総合", _
                   "022", "ﾊﾗﾏﾁﾆｼ", "原町西", _
                   "024", "ｵﾀﾞｶｿｳｺﾞｳ", "小高総合", _
                   "025", "ﾌｸｳﾗ", "福浦", _
                   "026", "ｲｲﾀﾃｿｳｺﾞｳ", "飯舘総合", _
                   "027", "ｲｲﾄｲ", "飯樋出張所", _
                   "100", "ﾎﾝﾃﾝ", "本店" _
                   })

    End Function

End Class
