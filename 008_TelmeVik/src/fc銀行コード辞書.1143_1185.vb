' Holds the fixed branch tables for one group of banks: the codes 1143, 1150 to 1156, 1170 to 1175
' and 1181 to 1185, skipping some numbers. Each private function takes a branch code and builds a
' flat string array read in groups of three. The first group is the bank's four-digit code with
' its half-width katakana and kanji names. Every later group is a three-digit branch code with the
' branch's katakana and kanji names. Both go to bankSub, and its result is returned as is. The
' functions share no state and each call allocates its own array, so they can be called in any
' order.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class fc銀行コード辞書
    
    ''' <summary>
    ''' The suffix 1143 matches the four-digit code in the first group of the array, and each
    ''' function in this file follows this pattern. i支店コード is passed to bankSub untouched; no
    ''' trimming, padding or null check happens here.
    ''' </summary>
    Private Function bankListProc1143(ByVal i支店コード As String) As String
        ' The branch codes for this bank start at "029", not "001". There are nine branch groups
        ' after the bank header, which makes ten groups of three and a 30-element array.
        Dim ret = bankSub(i支店コード, New String() { _
                                 "1143", "ｼﾝｼﾞﾖｳｼﾝｷﾝ", "新庄信金", _
                                 "029", "ﾎﾝﾃﾝ", "本店", _
                                 "030", "ｵｵｲｼﾀﾞ", "大石田", _
                                 "031", "ﾐﾅﾐ", "南", _
                                 "032", "ｶﾈﾔﾏ", "金山", _
                                 "033", "ﾃﾝﾄﾞｳ", "天童", _
                                 "034", "ﾊﾞﾝﾊﾞﾁﾖｳ", "万場町", _
                                 "035", "ﾆｼ", "西", _
                                 "038", "ﾓｶﾞﾐﾏﾁ", "最上町", _
                                 "039", "ﾋｶﾞｼﾈ", "東根出張所"})
        ' Whatever bankSub produced for this code and table, including any value it returns for a
        ' code not in the table, reaches the caller unchanged.
        Return ret
    End Function
    
    ''' <summary>
    ''' Holds the largest table in this group with a bank header plus 25 branches, which makes 78
    ''' strings.
    ''' </summary>
    Private Function bankListProc1150(ByVal i支店コード As String) As String
        ' Rows sit at indices 3n to 3n+2 for the nth branch. For example, "009" is the eighth
        ' branch (001 to 007 come first), so its group is at indices 24, 25 and 26: "009", "ﾄﾅﾝ",
        ' "都南". The codes skip values such as 008 and 013, so a row's position cannot be computed
        ' from its code.
        Dim ret = bankSub(i支店コード, New String() { _
                                 "1150", "ﾓﾘｵｶｼﾝｷﾝ", "盛岡信金", _
                                 "001", "ﾎﾝﾃﾝ", "本店", _
                                 "002", "ｾﾝﾎﾞｸﾁﾖｳ", "仙北町", _
                                 "003", "ｻﾞｲﾓｸﾁﾖｳ", "材木町", _
                                 "004", "ｵｵﾄﾞｵﾘ", "大通", _
                                 "005", "ﾎﾝﾁﾖｳ", "本町", _
                                 "006", "ｱｵﾔﾏﾁﾖｳ", "青山町", _
                                 "007", "ｸﾘﾔｶﾞﾜ", "厨川", _
                                 "009", "ﾄﾅﾝ", "都南", _
                                 "010", "ﾀｶﾏﾂ", "高松", _
                                 "011", "ﾔﾏｷﾞｼ", "山岸", _
                                 "012", "ﾏﾂｿﾞﾉ", "松園", _
                                 "014", "ﾃﾝｼﾖｳｼﾞ", "天昌寺", _
                                 "015", "ﾂｷｶﾞｵｶ", "月が丘", _
                                 "016", "ﾋｶﾞｼ", "東", _
                                 "019", "ﾐﾀｹ", "みたけ", _
                                 "020", "ｼﾜ", "紫波", _
                                 "021", "ﾔﾊﾊﾞ", "矢巾", _
                                 "025", "ﾆｼﾈ", "西根", _
                                 "030", "ｸｼﾞ", "久慈", _
                                 "047", "ﾄｵﾉ", "遠野", _
                                 "051", "ﾆﾉﾍ", "二戸", _
                                 "052", "ｲﾁﾉﾍ", "一戸", _
                                 "053", "ｸｽﾞﾏｷ", "葛巻", _
                                 "054", "ｼﾞﾖｳﾎﾞｳｼﾞ", "浄法寺", _
                                 "055", "ｸﾉﾍ", "九戸"})
        ' Returns bankSub's answer for the 盛岡信金 table.
        Return ret
    End Function
    
    ''' <summary>
    ''' Every branch code in this table is a zero-padded three-digit string, while the header code
    ''' has four digits, so a header and a branch code always differ in length.
    ''' </summary>
    Private Function bankListProc1152(ByVal i支店コード As String) As String
        ' Ten groups in total: the header plus nine branches, ending at "022" after a gap from
        ' "009".
        Dim ret = bankSub(i支店コード, New String() { _
                                 "1152", "ﾐﾔｺｼﾝｷﾝ", "宮古信金", _
                                 "001", "ﾎﾝﾃﾝ", "本店", _
                                 "002", "ｸﾜｶﾞｻｷ", "鍬ヶ崎", _
                                 "003", "ｴｷﾏｴ", "駅前", _
                                 "004", "ﾀﾛｳ", "田老", _
                                 "005", "ﾔﾏﾀﾞ", "山田", _
                                 "007", "ｶﾅﾝ", "河南", _
                                 "008", "ｾﾝﾄｸ", "千徳", _
                                 "009", "ﾐﾅﾐ", "みなみ", _
                                 "022", "ｵｵﾜﾀﾘ", "大渡"})
        Return ret
    End Function
    
    ''' <summary>
    ''' Covers 一関信金; the function shape is identical to the others, so only the array literal
    ''' differs.
    ''' </summary>
    Private Function bankListProc1153(ByVal i支店コード As String) As String
        ' The katakana column uses the hyphen "-" where a long vowel mark would appear in
        ' "ｲﾁﾉｾｷｲﾝﾀ-". Any code that compares these names as text sees that character exactly as
        ' written.
        Dim ret = bankSub(i支店コード, New String() { _
                                 "1153", "ｲﾁﾉｾｷｼﾝｷﾝ", "一関信金", _
                                 "001", "ﾎﾝﾃﾝ", "本店", _
                                 "002", "ﾊﾅｲｽﾞﾐ", "花泉", _
                                 "003", "ﾋｶﾞｼﾔﾏ", "東山", _
                                 "004", "ｶﾜｻｷ", "川崎", _
                                 "005", "ﾔﾏﾉﾒ", "山目", _
                                 "006", "ﾋﾗｲｽﾞﾐ", "平泉", _
                                 "007", "ｾﾝﾏﾔ", "千厩", _
                                 "009", "ﾁﾞｼﾕｳﾏﾁ", "地主町", _
                                 "010", "ｴｷﾏｴ", "駅前", _
                                 "011", "ﾜｶﾔﾅｷﾞ", "若柳", _
                                 "012", "ｻﾝﾉｾｷ", "三関", _
                                 "013", "ﾑﾛﾈ", "室根", _
                                 "014", "ﾊｷﾞｼﾖｳ", "萩荘", _
                                 "015", "ｶﾝﾅﾘ", "金成", _
                                 "016", "ｲﾁﾉｾｷｲﾝﾀ-", "一関インター"})
        Return ret
    End Function
    
    ''' <summary>
    ''' Covers 北上信金, with branches "001" to "009" and no gaps.
    ''' </summary>
    Private Function bankListProc1154(ByVal i支店コード As String) As String
        ' Readings such as "ﾋｶﾞｼ" and "ｴｷﾏｴ" occur in several banks' tables. A branch is told
        ' apart only by which function is called and by its code within that one array.
        Dim ret = bankSub(i支店コード, New String() { _
                                 "1154", "ｷﾀｶﾐｼﾝｷﾝ", "北上信金", _
                                 "001", "ﾎﾝﾃﾝ", "本店", _
                                 "002", "ﾌｼﾞﾈ", "藤根", _
                                 "003", "ﾆｼﾜｶﾞ", "西和賀", _
                                 "004", "ﾄｷﾜﾀﾞｲ", "常盤台", _
                                 "005", "ｵｵﾂﾂﾐ", "大堤", _
                                 "006", "ｷﾀｶﾐｴｷﾏｴ", "北上駅前", _
                                 "007", "ﾔﾅｷﾞﾊﾗ", "柳原", _
                                 "008", "ﾑﾗｻｷﾉ", "むらさきの", _
                                 "009", "ﾋｶﾞｼ", "東"})
        Return ret
    End Function
    
    ''' <summary>
    ''' Covers 花巻信金, again with a gap-free run from "001" to "009".
    ''' </summary>
    Private Function bankListProc1155(ByVal i支店コード As String) As String
        ' The header group comes first in every table here. Adding a branch means appending a new
        ' group of exactly three strings after it; a group with a missing element shifts every
        ' later row out of step.
        Dim ret = bankSub(i支店コード, New String() { _
                                 "1155", "ﾊﾅﾏｷｼﾝｷﾝ", "花巻信金", _
                                 "001", "ﾎﾝﾃﾝ", "本店", _
                                 "002", "ﾋﾄｲﾁ", "一日市", _
                                 "003", "ｲｼﾄﾞﾘﾔ", "石鳥谷", _
                                 "004", "ｵｵﾊｻﾏ", "大迫", _
                                 "005", "ﾄｳﾜ", "東和", _
                                 "006", "ﾆﾏｲﾊﾞｼ", "二枚橋", _
                                 "007", "ﾐﾔﾓﾘ", "宮守", _
                                 "008", "ﾐﾅﾐ", "南", _
                                 "009", "ﾜｶﾊﾞﾁﾖｳ", "若葉町"})
        Return ret
    End Function
    
    ''' <summary>
    ''' Covers 水沢信金; the codes jump from "008" to "011".
    ''' </summary>
    Private Function bankListProc1156(ByVal i支店コード As String) As String
        Dim ret = bankSub(i支店コード, New String() { _
                                 "1156", "ﾐｽﾞｻﾜｼﾝｷﾝ", "水沢信金", _
                                 "001", "ﾎﾝﾃﾝ", "本店", _
                                 "002", "ﾏｴｻﾜ", "前沢", _
                                 "003", "ｴｻｼ", "江刺", _
                                 "004", "ｶﾈｶﾞｻｷ", "金ヶ崎", _
                                 "005", "ﾊﾗﾅｶ", "原中", _
                                 "006", "ﾊﾀﾞ", "羽田", _
                                 "007", "ﾐﾅﾐ", "南", _
                                 "008", "ｴｷﾏｴ", "駅前", _
                                 "011", "ｲｻﾜ", "胆沢", _
                                 "012", "ﾋｶﾞｼ", "東"})
        Return ret
    End Function
    
    ''' <summary>
    ''' Holds the 杜の都信金 table: a header and 29 branches, 90 strings in all.
    ''' </summary>
    Private Function bankListProc1170(ByVal i支店コード As String) As String
        ' Some kanji names here end in 営業部 ("本店営業部", "西多賀営業部", "塩竈営業部"). The katakana column drops
        ' that suffix, so the two name columns are not always the same length or form.
        Dim ret = bankSub(i支店コード, New String() { _
                                 "1170", "ﾓﾘﾉﾐﾔｺｼﾝｷﾝ", "杜の都信金", _
                                 "001", "ﾎﾝﾃﾝ", "本店営業部", _
                                 "002", "ﾁﾕｳｵｳ", "中央", _
                                 "003", "ﾚﾝﾎﾞｳｺｳｼﾞ", "連坊小路", _
                                 "004", "ﾅｶﾞﾏﾁ", "長町", _
                                 "008", "ﾐﾔﾏﾁ", "宮町", _
                                 "010", "ｷﾀｾﾝﾀﾞｲ", "北仙台", _
                                 "011", "ﾊﾁﾏﾝﾏﾁ", "八幡町", _
                                 "012", "ﾊﾗﾉﾏﾁ", "原町", _
                                 "013", "ﾆｼﾀｶﾞ", "西多賀営業部", _
                                 "014", "ｵﾛｼﾏﾁ", "卸町", _
                                 "015", "ﾅﾝｺｳﾀﾞｲ", "南光台", _
                                 "016", "ﾛｸｺﾞｳ", "六郷", _
                                 "017", "ﾀｶｻｺﾞ", "高砂", _
                                 "018", "ﾅｶﾀﾞ", "中田", _
                                 "019", "ﾐﾔｷﾞﾏﾁ", "宮城町", _
                                 "020", "ｲｽﾞﾐﾅｶﾔﾏ", "泉中山", _
                                 "021", "ﾌﾙｶﾜ", "古川", _
                                 "022", "ｼｵｶﾞﾏ", "塩竈営業部", _
                                 "023", "ｼﾁｺﾞｳ", "七郷", _
                                 "024", "ｸﾛﾏﾂｴｷﾏｴ", "黒松駅前", _
                                 "025", "ｲｽﾞﾐﾁﾕｳｵｳ", "泉中央", _
                                 "026", "ｽﾐﾖｼﾀﾞｲ", "住吉台", _
                                 "027", "ﾆｼﾅｶﾀﾞ", "西中田", _
                                 "028", "ｲﾜｷﾘ", "岩切", _
                                 "029", "ﾌｸﾀﾞﾏﾁ", "福田町", _
                                 "042", "ﾀｶﾞｼﾞﾖｳ", "多賀城", _
                                 "043", "ﾀﾏｶﾞﾜ", "玉川", _
                                 "044", "ｷﾀ", "北", _
                                 "048", "ｼﾁｶﾞﾊﾏ", "七ヶ浜"})
        ' Because the array is built inside the function, each call allocates all 90 strings again
        ' before bankSub sees them.
        Return ret
    End Function
    
    ''' <summary>
    ''' Covers 宮城第一信金, whose head office is branch "011" rather than "001".
    ''' </summary>
    Private Function bankListProc1171(ByVal i支店コード As String) As String
        ' There is no entry for "001" through "010", so those codes are absent from this bank's
        ' table even though they exist in others.
        Dim ret = bankSub(i支店コード, New String() { _
                                 "1171", "ﾐﾔｷﾞﾀﾞｲｲﾁｼﾝｷﾝ", "宮城第一信金", _
                                 "011", "ﾎﾝﾃﾝ", "本店", _
                                 "012", "ﾜｶﾊﾞﾔｼ", "若林", _
                                 "015", "ﾆｶﾞﾀｹ", "苦竹", _
                                 "016", "ﾎｼﾕｳｲﾝﾏｴ", "保春院前", _
                                 "017", "ｺﾏﾂｼﾏ", "小松島", _
                                 "018", "ﾐﾔｷﾞﾉ", "宮城野", _
                                 "019", "ﾀｶｻｺﾞ", "高砂", _
                                 "020", "ﾌｸﾛﾊﾞﾗ", "袋原", _
                                 "021", "ｵｵﾉﾀﾞ", "大野田", _
                                 "022", "ﾔｵﾄﾒ", "八乙女", _
                                 "031", "ﾅﾄﾘ", "名取", _
                                 "032", "ﾌﾙｶﾜ", "古川", _
                                 "033", "ﾜﾀﾘ", "亘理"})
        ' Returns bankSub's answer for the 宮城第一信金 table.
        Return ret
    End Function
    
    ''' <summary>
    ''' Covers 石巻信金; "003" and "008" are not listed.
    ''' </summary>
    Private Function bankListProc1172(ByVal i支店コード As String) As String
        Dim ret = bankSub(i支店コード, New String() { _
                                 "1172", "ｲｼﾉﾏｷｼﾝｷﾝ", "石巻信金", _
                                 "001", "ﾎﾝﾃﾝ", "本店", _
                                 "002", "ﾐﾅﾄ", "湊", _
                                 "004", "ﾔﾓﾄ", "矢本", _
                                 "005", "ｵﾅｶﾞﾜ", "女川", _
                                 "006", "ｶﾄﾞﾉﾜｷ", "門脇", _
                                 "007", "ｺｳﾖｳ", "向陽", _
                                 "009", "ｶｲﾎｸ", "開北", _
                                 "010", "ﾔﾏｼﾀ", "山下", _
                                 "011", "ｶﾂﾞﾏ", "鹿妻", _
                                 "012", "ｱｶｲ", "赤井", _
                                 "013", "ｵｵｶｲﾄﾞｳ", "大街道", _
                                 "014", "ｶｼﾏﾀﾞｲ", "鹿島台"})
        Return ret
    End Function
    
    ''' <summary>
    ''' Covers 仙南信金, with a continuous run from "001" to "016".
    ''' </summary>
    Private Function bankListProc1174(ByVal i支店コード As String) As String
        ' "ﾊﾗﾉﾏﾁ" and "原町" also appear under 1170 with code "012". Here the same names carry code
        ' "008", so a branch code has meaning only inside its own bank's array.
        Dim ret = bankSub(i支店コード, New String() { _
                                 "1174", "ｾﾝﾅﾝｼﾝｷﾝ", "仙南信金", _
                                 "001", "ﾎﾝﾃﾝ", "本店", _
                                 "002", "ﾌﾅｵｶ", "船岡", _
                                 "003", "ｵｵｶﾞﾜﾗ", "大河原", _
                                 "004", "ｶｸﾀﾞ", "角田", _
                                 "005", "ﾑﾗﾀ", "村田", _
                                 "006", "ｶﾜｻｷ", "川崎", _
                                 "007", "ｱﾀｺﾞﾊﾞｼ", "愛宕橋", _
                                 "008", "ﾊﾗﾉﾏﾁ", "原町", _
                                 "009", "ｲﾜﾇﾏ", "岩沼", _
                                 "010", "ﾌﾂｶﾏﾁ", "二日町", _
                                 "011", "ｼﾛｲｼｴｷﾏｴ", "白石駅前", _
                                 "012", "ﾅﾄﾘ", "名取", _
                                 "013", "ﾌﾅﾊﾞｻﾏ", "船迫", _
                                 "014", "ｻﾞｵｳ", "蔵王", _
                                 "015", "ｼﾁｶﾞｼﾕｸ", "七ヶ宿", _
                                 "016", "ｼﾛｲｼﾋｶﾞｼ", "白石東"})
        Return ret
    End Function
    
    ''' <summary>
    ''' Covers 気仙沼信金; "011" is skipped between "010" and "012".
    ''' </summary>
    Private Function bankListProc1175(ByVal i支店コード As String) As String
        Dim ret = bankSub(i支店コード, New String() { _
                                 "1175", "ｹｾﾝﾇﾏｼﾝｷﾝ", "気仙沼信金", _
                                 "001", "ﾎﾝﾃﾝ", "本店", _
                                 "002", "ｼｼｵﾘ", "鹿折", _
                                 "003", "ﾅｲﾉﾜｷ", "内の脇", _
                                 "004", "ﾂﾔ", "津谷", _
                                 "005", "ｼﾂﾞｶﾞﾜ", "志津川", _
                                 "006", "ｴｷﾏｴ", "駅前", _
                                 "007", "ﾐﾅﾐ", "南", _
                                 "008", "ﾏﾂｲﾜ", "松岩", _
                                 "009", "ﾀｶﾀﾞ", "高田", _
                                 "010", "ｵｵﾌﾅﾄ", "大船渡", _
                                 "012", "ｻｶﾘ", "盛", _
                                 "013", "ﾋｶﾞｼｼﾝｼﾞﾖｳ", "東新城"})
        Return ret
    End Function
    
    ''' <summary>
    ''' Covers 会津信金, a gap-free run from "001" to "018".
    ''' </summary>
    Private Function bankListProc1181(ByVal i支店コード As String) As String
        ' "ｻﾞｲﾓｸﾁﾖｳ" / "材木町" also appears under 1150 as "003". Here it is "016", another case
        ' where identical names map to different codes by bank.
        Dim ret = bankSub(i支店コード, New String() { _
                                 "1181", "ｱｲﾂﾞｼﾝｷﾝ", "会津信金", _
                                 "001", "ﾎﾝﾃﾝ", "本店", _
                                 "002", "ｷﾀｶﾀ", "喜多方", _
                                 "003", "ﾎﾝｺﾞｳ", "本郷", _
                                 "004", "ﾀｶﾀﾞ", "高田", _
                                 "005", "ﾊﾞﾝｹﾞ", "坂下", _
                                 "006", "ﾀｼﾞﾏ", "田島", _
                                 "007", "ﾆｼｱｲﾂﾞ", "西会津", _
                                 "008", "ﾔﾏﾄ", "山都", _
                                 "009", "ｲﾅﾜｼﾛ", "猪苗代", _
                                 "010", "ｴｷﾏｴ", "駅前", _
                                 "011", "ﾐﾔｼﾀ", "宮下", _
                                 "012", "ﾐﾅﾐ", "南", _
                                 "013", "ｶﾒｶﾞ", "亀賀", _
                                 "014", "ﾔﾅｲﾂﾞ", "柳津", _
                                 "015", "ﾅﾉｶﾏﾁ", "七日町", _
                                 "016", "ｻﾞｲﾓｸﾁﾖｳ", "材木町", _
                                 "017", "ｷﾀｶﾀﾋｶﾞｼ", "喜多方東", _
                                 "018", "ﾓﾝﾃﾞﾝ", "門田"})
        Return ret
    End Function
    
    ''' <summary>
    ''' Covers 郡山信金, whose first branch row is "002" for the head office, so "001" has no entry.
    ''' </summary>
    Private Function bankListProc1182(ByVal i支店コード As String) As String
        ' Twenty branches follow the header, from "002" to "021" with only "008" missing.
        Dim ret = bankSub(i支店コード, New String() { _
                                 "1182", "ｺｵﾘﾔﾏｼﾝｷﾝ", "郡山信金", _
                                 "002", "ﾎﾝﾃﾝ", "本店", _
                                 "003", "ﾐﾊﾙ", "三春", _
                                 "004", "ｵﾉﾏﾁ", "小野町", _
                                 "005", "ｱﾀﾐ", "熱海", _
                                 "006", "ﾅﾝﾌﾞ", "南部", _
                                 "007", "ﾌﾈﾋｷ", "船引", _
                                 "009", "ﾋｶﾞｼ", "東", _
                                 "010", "ｶｲｾｲｻﾞﾝ", "開成山", _
                                 "011", "ｶﾜｳﾁ", "川内", _
                                 "012", "ｱｻｶ", "安積", _
                                 "013", "ｵﾛｼﾏﾁ", "卸町", _
                                 "014", "ｻｲｺﾝ", "菜根", _
                                 "015", "ｷﾎﾞｳｶﾞｵｶ", "希望ヶ丘", _
                                 "016", "ﾌｸﾔﾏ", "富久山", _
                                 "017", "ｵｵﾂｷ", "大槻", _
                                 "018", "ｸﾙﾒ", "久留米", _
                                 "019", "ﾅﾐｷ", "並木", _
                                 "020", "ﾀﾞｲｼﾝ", "台新", _
                                 "021", "ｶﾅﾔ", "金屋"})
        Return ret
    End Function
    
    ''' <summary>
    ''' Covers 白河信金 with codes "001" to "016" and no gaps.
    ''' </summary>
    Private Function bankListProc1184(ByVal i支店コード As String) As String
        Dim ret = bankSub(i支店コード, New String() { _
                                 "1184", "ｼﾗｶﾜｼﾝｷﾝ", "白河信金", _
                                 "001", "ﾎﾝﾃﾝ", "本店", _
                                 "002", "ﾔﾌﾞｷ", "矢吹", _
                                 "003", "ﾀﾅｸﾗ", "棚倉", _
                                 "004", "ﾊﾅﾜ", "塙", _
                                 "005", "ｱｻｶﾜ", "浅川", _
                                 "006", "ｸﾛｲｿ", "黒磯", _
                                 "007", "ﾆｼ", "西", _
                                 "008", "ﾋｶﾞｼ", "東", _
                                 "009", "ｵﾓﾃｺﾞｳ", "表郷", _
                                 "010", "ﾔﾏﾂﾘ", "矢祭", _
                                 "011", "ｼﾝｼﾗｶﾜ", "新白河", _
                                 "012", "ｵｵﾀﾜﾗ", "大田原", _
                                 "013", "ﾔﾌﾞｷﾋｶﾞｼ", "矢吹東", _
                                 "014", "ﾆｼｺﾞｳ", "西郷", _
                                 "015", "ｶﾏﾉｺ", "釜の子", _
                                 "016", "ﾆｼﾅｽﾉ", "西那須野"})
        Return ret
    End Function
    
    ''' <summary>
    ''' Covers 須賀川信金, the last table in this file; "010" and "011" are not listed.
    ''' </summary>
    Private Function bankListProc1185(ByVal i支店コード As String) As String
        ' "ｱｻｶ" / "安積" is code "015" here but "012" under 1182, and "ｺｵﾘﾔﾏ" names a branch rather
        ' than a bank.
        Dim ret = bankSub(i支店コード, New String() { _
                                 "1185", "ｽｶｶﾞﾜｼﾝｷﾝ", "須賀川信金", _
                                 "001", "ﾎﾝﾃﾝ", "本店", _
                                 "002", "ｴｷﾏｴ", "駅前", _
                                 "003", "ｲｼｶﾜ", "石川", _
                                 "004", "ｺｵﾘﾔﾏ", "郡山", _
                                 "005", "ｸﾜﾉ", "桑野", _
                                 "006", "ｶｶﾞﾐｲｼ", "鏡石", _
                                 "007", "ﾅｶﾞﾇﾏ", "長沼", _
                                 "008", "ｳﾜﾏﾁ", "上町", _
                                 "009", "ﾆｼｶﾜ", "西川", _
                                 "012", "ﾌﾙﾄﾞﾉ", "古殿", _
                                 "013", "ﾄﾐﾀ", "富田", _
                                 "014", "ﾀﾏｶﾜ", "玉川", _
                                 "015", "ｱｻｶ", "安積"})
        ' Like every function here, this passes bankSub's result straight through without
        ' inspecting it.
        Return ret
    End Function
    
End Class
