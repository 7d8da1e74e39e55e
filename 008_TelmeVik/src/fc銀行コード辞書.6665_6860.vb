' Fixed lookup tables for cooperative banks with codes 6665 through 6860, one private function per
' bank. Each function pairs the caller's branch code with a literal string array and returns
' whatever bankSub makes of the two. Every array has the same flat layout: the bank code, its
' half-width kana name and its written name, followed by one triple per branch of three-digit
' code, kana name and written name. No state is shared, and each call builds a new array.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' The digits in the function name repeat the array's first element. Here the array holds 3 +
    ''' 36 × 3 = 111 strings: "6665", "ｽｽﾞｶﾉｳｷﾖｳ" and "鈴鹿農協", then "001", "ｺｳ" and "国府", and so on
    ''' up to "100" for 本店.
    ''' </summary>
    Private Function bankListProc6665(ByVal i支店コード As String) As String
        ' Any branch code with no triple here, such as "004", gets no row of its own, so the
        ' result for it depends on bankSub alone.
        Return bankSub(i支店コード, New String() { _
    "6665", _
    "ｽｽﾞｶﾉｳｷﾖｳ", _
    "鈴鹿農協", _
    "001", _
    "ｺｳ", _
    "国府", _
    "002", _
    "ｼﾖｳﾉ", _
    "庄野", _
    "003", _
    "ｶｻﾄﾞ", _
    "加佐登", _
    "005", _
    "ｲｼﾔｸｼ", _
    "石薬師", _
    "006", _
    "ｸﾏﾀﾞ", _
    "久間田", _
    "007", _
    "ﾏｷﾀ", _
    "牧田", _
    "008", _
    "ｲｲﾉ", _
    "飯野", _
    "010", _
    "ｶﾜﾉ", _
    "河曲", _
    "011", _
    "ﾀﾏｶﾞｷ", _
    "玉垣", _
    "012", _
    "ｲｾｶﾝﾍﾞ", _
    "伊勢神戸", _
    "013", _
    "ｲﾁﾉﾐﾔ", _
    "一ノ宮", _
    "014", _
    "ﾅｺﾞ", _
    "長太", _
    "016", _
    "ﾐﾀﾞ", _
    "箕田", _
    "017", _
    "ﾜｶﾏﾂ", _
    "若松", _
    "018", _
    "ｼﾛｺ", _
    "白子", _
    "019", _
    "ｲﾉ", _
    "稲生", _
    "020", _
    "ｱﾏﾅ", _
    "天名", _
    "021", _
    "ｱｲｶﾜ", _
    "合川", _
    "022", _
    "ｲｿﾔﾏ", _
    "磯山出張所", _
    "024", _
    "ｻｶｴ", _
    "栄", _
    "025", _
    "ﾂﾊﾞｷ", _
    "椿", _
    "026", _
    "ﾋﾗﾀｴｷﾏｴ", _
    "平田駅前", _
    "027", _
    "ｶﾒﾔﾏｶﾝﾍﾞ", _
    "亀山神辺", _
    "028", _
    "ﾋﾙｵ", _
    "昼生出張所", _
    "029", _
    "ｼﾗｶﾜ", _
    "白川出張所", _
    "031", _
    "ﾉﾉﾎﾞﾘ", _
    "野登", _
    "034", _
    "ｶﾜｻｷ", _
    "川崎", _
    "036", _
    "ｶﾒﾔﾏ", _
    "亀山", _
    "037", _
    "ｲﾀﾞｶﾞﾜ", _
    "井田川", _
    "038", _
    "ｾｷ", _
    "関", _
    "040", _
    "ｶﾌﾞﾄ", _
    "加太出張所", _
    "041", _
    "ﾌｶｲｻﾞﾜ", _
    "深伊沢", _
    "043", _
    "ﾌｶﾐｿﾞ", _
    "深溝", _
    "044", _
    "ｼﾖｳﾅｲ", _
    "庄内", _
    "046", _
    "ｻｸﾗｼﾞﾏ", _
    "桜島出張所", _
    "100", _
    "ﾎﾝﾃﾝ", _
    "本店" _
    })
    End Function

    ''' <summary>
    ''' Branch codes skip numbers (001, 005, 010), so the head office code "100" is not a count of
    ''' branches.
    ''' </summary>
    Private Function bankListProc6673(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6673", _
    "ﾂｱｹﾞﾉｳｷﾖｳ", _
    "津安芸農協", _
    "001", _
    "ｸﾘﾏｼﾗﾂｶ", _
    "栗真白塚", _
    "005", _
    "ﾂﾁﾕｳｵｳ", _
    "津中央", _
    "010", _
    "ﾂﾅﾝﾌﾞ", _
    "津南部", _
    "012", _
    "ｶﾝﾍﾞｶﾀﾀﾞ", _
    "神戸片田", _
    "016", _
    "ﾂｷﾀ", _
    "津北", _
    "018", _
    "ﾐｻﾄ", _
    "美里", _
    "022", _
    "ｱﾉｳﾁﾕｳｵｳ", _
    "安濃中央", _
    "029", _
    "ｹﾞｲﾉｳ", _
    "芸濃", _
    "031", _
    "ｶﾜｹﾞﾁﾕｳｵｳ", _
    "河芸中央", _
    "100", _
    "ﾎﾝﾃﾝ", _
    "本店" _
    })
    End Function

    ''' <summary>
    ''' The written-name column can hold hiragana, as in やまゆり, so it is not always kanji.
    ''' </summary>
    Private Function bankListProc6677(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6677", _
    "ﾐｴﾁﾕｳｵｳﾉｳｷﾖｳ", _
    "三重中央農協", _
    "001", _
    "ｵｵｲ", _
    "大井", _
    "002", _
    "ｲﾁｼ", _
    "一志", _
    "003", _
    "ｶﾜｲ", _
    "川合", _
    "004", _
    "ﾊｾﾞ", _
    "波瀬", _
    "008", _
    "ﾐｽｷﾞ", _
    "美杉", _
    "011", _
    "ﾔﾏﾕﾘ", _
    "やまゆり", _
    "013", _
    "ﾔﾏﾋﾞｺ", _
    "やまびこ", _
    "015", _
    "ﾊｸｻﾝ", _
    "白山", _
    "016", _
    "ｲｴｷ", _
    "家城", _
    "017", _
    "ｵｵﾐﾂ", _
    "大三", _
    "019", _
    "ﾐﾔﾏ", _
    "みやま", _
    "022", _
    "ﾋｻｲ", _
    "久居", _
    "024", _
    "ﾓﾓｿﾞﾉ", _
    "桃園", _
    "027", _
    "ﾘﾂﾖｳ", _
    "栗葉", _
    "030", _
    "ｻｶｷﾊﾞﾗ", _
    "榊原", _
    "100", _
    "ﾎﾝﾃﾝ", _
    "本店" _
    })
    End Function

    ''' <summary>
    ''' Four branches give 3 + 4 × 3 = 15 strings, and every triple must stay complete or each later
    ''' code shifts into a name slot.
    ''' </summary>
    Private Function bankListProc6678(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6678", _
    "ｲﾁｼﾄｳﾌﾞﾉｳｷﾖｳ", _
    "一志東部農協", _
    "004", _
    "ﾅｶｶﾞﾜ", _
    "中川", _
    "009", _
    "ﾐｸﾓﾃﾝﾊﾟｸ", _
    "三雲天白", _
    "012", _
    "ｶﾗｽ", _
    "香良洲", _
    "100", _
    "ﾎﾝﾃﾝ", _
    "本店" _
    })
    End Function

    ''' <summary>
    ''' Names can be a single character, as in "ｼ" and "市" for branch 023, so no minimum length
    ''' holds for either name column.
    ''' </summary>
    Private Function bankListProc6690(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6690", _
    "ﾏﾂｻｶﾉｳｷﾖｳ", _
    "松阪農協", _
    "002", _
    "ｲｻﾞﾜ", _
    "いざわ", _
    "003", _
    "ｸｼﾀﾞ", _
    "くしだ", _
    "007", _
    "ｸﾛﾍﾞ", _
    "くろべ", _
    "010", _
    "ｶﾝﾍﾞ", _
    "神戸", _
    "014", _
    "ｻｻｶﾞﾜ", _
    "笹川", _
    "022", _
    "ﾏﾂｴ", _
    "松江", _
    "023", _
    "ｼ", _
    "市", _
    "029", _
    "ｶﾕﾐ", _
    "粥見", _
    "033", _
    "ｲｲﾀｶ", _
    "いいたか", _
    "100", _
    "ﾎﾝﾃﾝ", _
    "本店" _
    })
    End Function

    ''' <summary>
    ''' Kana names write small kana at full size, so ﾐﾖｳｼﾞﾖｳ stands for 明星 and the bank name ends in
    ''' ｷﾖｳ. New entries should follow that spelling to match the existing rows.
    ''' </summary>
    Private Function bankListProc6697(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6697", _
    "ﾀｷｸﾞﾝﾉｳｷﾖｳ", _
    "多気郡農協", _
    "001", _
    "ｵｵﾖﾄﾞ", _
    "大淀", _
    "002", _
    "ｶﾐﾐｲﾄ", _
    "上御糸", _
    "003", _
    "ｻｲｸｳ", _
    "斎宮", _
    "004", _
    "ｼﾓﾐｲﾄ", _
    "下御糸", _
    "005", _
    "ﾐﾖｳｼﾞﾖｳ", _
    "明星", _
    "009", _
    "ｵｵｶ", _
    "相可", _
    "010", _
    "ｻﾅ", _
    "佐奈", _
    "013", _
    "ｾｲﾜ", _
    "勢和", _
    "016", _
    "ｵｵﾀﾞｲﾄｳﾌﾞ", _
    "大台東部", _
    "019", _
    "ｵｵﾀﾞｲ", _
    "大台", _
    "020", _
    "ﾐﾔｶﾞﾜ", _
    "宮川", _
    "100", _
    "ﾎﾝﾃﾝ", _
    "本店" _
    })
    End Function

    ''' <summary>
    ''' "ﾐﾔﾏ" here is 海山, while the same kana means みやま under 6677 and 美山 under 6785. A kana name
    ''' alone therefore does not identify a branch; the bank and branch codes do.
    ''' </summary>
    Private Function bankListProc6731(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6731", _
    "ｲｾﾉｳｷﾖｳ", _
    "伊勢農協", _
    "001", _
    "ﾄﾖﾊﾏ", _
    "豊浜", _
    "005", _
    "ｷﾀﾊﾏ", _
    "北浜", _
    "006", _
    "ｲｾ", _
    "伊勢", _
    "010", _
    "ｲｾﾁﾕｳｵｳ", _
    "伊勢中央", _
    "012", _
    "ｷﾀﾞ", _
    "城田", _
    "014", _
    "ﾐｿﾉ", _
    "御薗", _
    "015", _
    "ﾀﾏｷ", _
    "玉城", _
    "019", _
    "ｵﾊﾞﾀ", _
    "小俣", _
    "021", _
    "ﾜﾀﾗｲ", _
    "度会", _
    "026", _
    "ﾅﾝｾｲ", _
    "南勢", _
    "034", _
    "ﾎﾊﾗ", _
    "穂原", _
    "035", _
    "ｵｵﾐﾔ", _
    "大宮", _
    "039", _
    "ｷｾｲ", _
    "紀勢", _
    "043", _
    "ｵｵｳﾁﾔﾏ", _
    "大内山", _
    "044", _
    "ｳｸﾞﾗ", _
    "鵜倉", _
    "046", _
    "ﾅﾝﾄｳ", _
    "南島", _
    "053", _
    "ｲｾﾅﾝﾌﾞ", _
    "伊勢南部", _
    "054", _
    "ｷｲﾅｶﾞｼﾏ", _
    "紀伊長島", _
    "055", _
    "ﾐﾔﾏ", _
    "海山", _
    "056", _
    "ｵﾜｾ", _
    "尾鷲", _
    "100", _
    "ﾎﾝﾃﾝ", _
    "本店" _
    })
    End Function

    ''' <summary>
    ''' Codes are three-digit, zero-padded strings, so "8" and "008" are different strings.
    ''' </summary>
    Private Function bankListProc6741(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6741", _
    "ﾄﾊﾞｼﾏﾉｳｷﾖｳ", _
    "鳥羽志摩農協", _
    "001", _
    "ｱｺﾞ", _
    "阿児", _
    "008", _
    "ﾄﾊﾞ", _
    "鳥羽", _
    "021", _
    "ｲｿﾍﾞ", _
    "磯部", _
    "029", _
    "ﾊﾏｼﾞﾏ", _
    "浜島", _
    "034", _
    "ﾀﾞｲｵｳ", _
    "大王", _
    "041", _
    "ｼﾏ", _
    "志摩", _
    "100", _
    "ﾎﾝﾃﾝ", _
    "本店" _
    })
    End Function

    ''' <summary>
    ''' The written name 島ケ原 uses a full-size ケ, matching the kana column's habit of avoiding small
    ''' characters.
    ''' </summary>
    Private Function bankListProc6758(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6758", _
    "ｲｶﾞﾎｸﾌﾞﾉｳｷﾖｳ", _
    "伊賀北部農協", _
    "002", _
    "ｳｴﾉｷﾀ", _
    "上野北", _
    "005", _
    "ｳｴﾉﾋｶﾞｼ", _
    "上野東", _
    "009", _
    "ｳｴﾉﾆｼ", _
    "上野西", _
    "013", _
    "ｳｴﾉﾐﾅﾐ", _
    "上野南", _
    "018", _
    "ｲｶﾞ", _
    "伊賀", _
    "021", _
    "ｼﾏｶﾞﾊﾗ", _
    "島ケ原", _
    "022", _
    "ｱﾔﾏ", _
    "阿山", _
    "027", _
    "ｵｵﾔﾏﾀﾞ", _
    "大山田", _
    "100", _
    "ﾎﾝﾃﾝ", _
    "本店" _
    })
    End Function

    ''' <summary>
    ''' The first branch code is "014", so branch lists need not start at 001.
    ''' </summary>
    Private Function bankListProc6762(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6762", _
    "ｲｶﾞﾅﾝﾌﾞﾉｳｷﾖｳ", _
    "伊賀南部農協", _
    "014", _
    "ﾅﾊﾞﾘﾋｶﾞｼ", _
    "名張東", _
    "015", _
    "ﾅﾊﾞﾘﾆｼ", _
    "名張西", _
    "016", _
    "ｱｵﾔﾏ", _
    "青山", _
    "100", _
    "ﾎﾝﾃﾝ", _
    "本店" _
    })
    End Function

    ''' <summary>
    ''' Like 6762, this list has three branches plus the head office at "100".
    ''' </summary>
    Private Function bankListProc6770(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6770", _
    "ﾐｴﾅﾝｷﾉｳｷﾖｳ", _
    "三重南紀農協", _
    "002", _
    "ｸﾏﾉ", _
    "熊野", _
    "024", _
    "ﾐﾊﾏ", _
    "御浜", _
    "030", _
    "ｷﾎｳ", _
    "紀宝", _
    "100", _
    "ﾎﾝﾃﾝ", _
    "本店" _
    })
    End Function

    ''' <summary>
    ''' The head office sits at "038" in the middle of the list instead of at "100" at its end.
    ''' Codes then jump to the 050s, and the final triple ends at 美山 with no 本店 after it.
    ''' </summary>
    Private Function bankListProc6785(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6785", _
    "ﾌｸｲｼﾉｳｷﾖｳ", _
    "福井市農協", _
    "011", _
    "ﾜﾀﾞ", _
    "和田", _
    "012", _
    "ｵｶﾎﾞ", _
    "岡保", _
    "013", _
    "ﾋｶﾞｼﾌｼﾞｼﾏ", _
    "東藤島", _
    "014", _
    "ｴﾝｻﾞﾝﾋｶﾞｼ", _
    "円山東", _
    "015", _
    "ｴﾝｻﾞﾝﾆｼ", _
    "円山西", _
    "016", _
    "ｷﾀﾞ", _
    "木田", _
    "017", _
    "ﾛｸｼﾞﾖｳ", _
    "六条", _
    "018", _
    "ﾔｼﾛ", _
    "社", _
    "019", _
    "ﾋｶﾞｼｱｺﾞ", _
    "東安居", _
    "020", _
    "ﾆｼｱｺﾞ", _
    "西安居", _
    "022", _
    "ﾀﾞｲｱﾝｼﾞ", _
    "大安寺", _
    "023", _
    "ｳｽﾞﾗ", _
    "鶉", _
    "025", _
    "ﾅﾂﾒ", _
    "棗", _
    "026", _
    "ﾀｶｽ", _
    "鷹巣", _
    "029", _
    "ﾄｳｺﾞｳ", _
    "東郷", _
    "030", _
    "ｻｺｳ", _
    "酒生", _
    "038", _
    "ﾎﾝﾃﾝ", _
    "本店", _
    "051", _
    "ﾆｼﾌｼﾞｼﾏ", _
    "西藤島", _
    "052", _
    "ﾅｶﾌｼﾞｼﾏ", _
    "中藤島", _
    "053", _
    "ｶﾜｲ", _
    "河合", _
    "054", _
    "ﾓﾘﾀ", _
    "森田", _
    "056", _
    "ﾐﾔﾏ", _
    "美山" _
    })
    End Function

    ''' <summary>
    ''' This list has no 本店 triple; code "001" is 本所. With four branches the array holds 15 strings,
    ''' and the last string closes the final triple.
    ''' </summary>
    Private Function bankListProc6789(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6789", _
    "ﾌｸｲｼﾅﾝﾌﾞﾉｳｷﾖｳ", _
    "福井市南部農協", _
    "001", _
    "ﾎﾝｼﾖ", _
    "本所", _
    "002", _
    "ｱｿｳﾂﾞ", _
    "麻生津", _
    "003", _
    "ﾓﾝｼﾞﾕ", _
    "文殊", _
    "004", _
    "ｶﾐﾓﾝｼﾞﾕ", _
    "上文殊" _
    })
    End Function

    ''' <summary>
    ''' As with 6789, "001" is 本所, and the list ends with branch "006" rather than a head office
    ''' entry.
    ''' </summary>
    Private Function bankListProc6805(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6805", _
    "ﾖｼﾀﾞｸﾞﾝﾉｳｷﾖｳ", _
    "吉田郡農協", _
    "001", _
    "ﾎﾝｼﾖ", _
    "本所", _
    "002", _
    "ﾖｼﾉ", _
    "吉野", _
    "003", _
    "ｺﾞﾘﾖｳ", _
    "五領", _
    "005", _
    "ｴｲﾍｲｼﾞ", _
    "永平寺", _
    "006", _
    "ｶﾐｼﾋ", _
    "上志比" _
    })
    End Function

    ''' <summary>
    ''' Branch codes run in the 100s, and the head office is "135", between 坂井 and 芦原.
    ''' </summary>
    Private Function bankListProc6810(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6810", _
    "ﾊﾅｻｷﾌｸｲﾉｳｷﾖｳ", _
    "花咲ふくい農協", _
    "103", _
    "ﾐｸﾆ", _
    "三国", _
    "112", _
    "ｶﾅﾂﾞ", _
    "金津", _
    "131", _
    "ｻｶｲ", _
    "坂井", _
    "135", _
    "ﾎﾝﾃﾝ", _
    "本店", _
    "143", _
    "ｱﾜﾗ", _
    "芦原", _
    "157", _
    "ﾏﾙｵｶ", _
    "丸岡" _
    })
    End Function

    ''' <summary>
    ''' The head office takes the lowest code, "001", the reverse of the "100" pattern used by the
    ''' first banks in this file.
    ''' </summary>
    Private Function bankListProc6823(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6823", _
    "ﾊﾙｴﾉｳｷﾖｳ", _
    "春江農協", _
    "001", _
    "ﾎﾝﾃﾝ", _
    "本店", _
    "002", _
    "ﾋｶﾞｼ", _
    "東", _
    "004", _
    "ｵｵｲｼ", _
    "大石", _
    "005", _
    "ﾁﾕｳｵｳ", _
    "中央" _
    })
    End Function

    ''' <summary>
    ''' Codes run in the 200s, with the head office at "209". For 九頭竜出張所 the kana column drops the
    ''' 出張所 suffix, leaving only ｸｽﾞﾘﾕｳ.
    ''' </summary>
    Private Function bankListProc6832(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6832", _
    "ﾃﾗﾙｴﾁｾﾞﾝﾉｳｷﾖｳ", _
    "テラル越前農協", _
    "202", _
    "ｵｵﾉｷﾀ", _
    "大野北", _
    "204", _
    "ｵｵﾉﾆｼ", _
    "大野西", _
    "205", _
    "ｵｵﾉﾋｶﾞｼ", _
    "大野東", _
    "209", _
    "ﾎﾝﾃﾝ", _
    "本店", _
    "223", _
    "ｵｵﾉﾐﾅﾐ", _
    "大野南", _
    "231", _
    "ｸｽﾞﾘﾕｳ", _
    "九頭竜出張所", _
    "242", _
    "ｶﾂﾔﾏﾐﾅﾐ", _
    "勝山南", _
    "243", _
    "ｶﾂﾔﾏﾅｶ", _
    "勝山中", _
    "245", _
    "ｶﾂﾔﾏｷﾀ", _
    "勝山北" _
    })
    End Function

    ''' <summary>
    ''' Codes run in the 300s, with the head office at "311". Many written names carry the 出張所
    ''' suffix, while their kana names never do.
    ''' </summary>
    Private Function bankListProc6836(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6836", _
    "ﾌｸｲﾀﾝﾅﾝﾉｳｷﾖｳ", _
    "福井丹南農協", _
    "301", _
    "ﾌﾅﾂ", _
    "舟津出張所", _
    "302", _
    "ｼﾝﾖｺｴ", _
    "新横江出張所", _
    "303", _
    "ｼﾝﾒｲ", _
    "神明出張所", _
    "304", _
    "ｻﾊﾞｴﾁﾕｳｵｳ", _
    "鯖江中央", _
    "305", _
    "ｶﾀｶﾐ", _
    "片上出張所", _
    "306", _
    "ｻﾊﾞｴｷﾀ", _
    "鯖江北", _
    "307", _
    "ｻﾊﾞｴﾆｼ", _
    "鯖江西", _
    "308", _
    "ﾕﾀｶ", _
    "豊出張所", _
    "309", _
    "ｻﾊﾞｴﾋｶﾞｼ", _
    "鯖江東", _
    "310", _
    "ｶﾜﾀﾞ", _
    "河和田出張所", _
    "311", _
    "ﾎﾝﾃﾝ", _
    "本店", _
    "321", _
    "ｲﾏﾀﾞﾃﾐﾅﾐ", _
    "今立南出張所", _
    "322", _
    "ﾌｸﾏ", _
    "服間出張所", _
    "324", _
    "ｲﾏﾀﾞﾃ", _
    "今立" _
    })
    End Function

    ''' <summary>
    ''' The shortest list in the file: two branches give 3 + 2 × 3 = 9 strings, with "001" as 本所.
    ''' </summary>
    Private Function bankListProc6838(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6838", _
    "ﾌｸｲｲｹﾀﾞﾁﾖｳﾉｳｷﾖｳ", _
    "福井池田町農協", _
    "001", _
    "ﾎﾝｼﾖ", _
    "本所", _
    "002", _
    "ｶｸﾏｺﾞｳ", _
    "角間郷" _
    })
    End Function

    ''' <summary>
    ''' Codes run in the 400s, and the head office is the lowest, "400".
    ''' </summary>
    Private Function bankListProc6841(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6841", _
    "ｴﾁｾﾞﾝﾆﾕｳﾉｳｷﾖｳ", _
    "越前丹生農協", _
    "400", _
    "ﾎﾝﾃﾝ", _
    "本店", _
    "401", _
    "ｱｻﾋ", _
    "朝日", _
    "421", _
    "ﾐﾔｻﾞｷ", _
    "宮崎", _
    "431", _
    "ｴﾁｾﾞﾝ", _
    "越前", _
    "452", _
    "ｺｼﾉ", _
    "越廼", _
    "462", _
    "ｵﾀ", _
    "織田", _
    "475", _
    "ｼﾐｽﾞ", _
    "清水" _
    })
    End Function

    ''' <summary>
    ''' The head office is "001", and codes climb with gaps to "015" for 今庄.
    ''' </summary>
    Private Function bankListProc6853(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6853", _
    "ｴﾁｾﾞﾝﾀｹﾌﾉｳｷﾖｳ", _
    "越前たけふ農協", _
    "001", _
    "ﾎﾝﾃﾝ", _
    "本店", _
    "002", _
    "ﾁﾕｳｵｳ", _
    "中央", _
    "006", _
    "ﾄｳﾌﾞ", _
    "東部", _
    "009", _
    "ｵｳｼﾎ", _
    "王子保", _
    "011", _
    "ｷﾀﾋﾉ", _
    "北日野", _
    "012", _
    "ｱｼﾞﾏﾉ", _
    "味真野", _
    "013", _
    "ｾｲﾌﾞ", _
    "西部", _
    "014", _
    "ﾅﾝｼﾞﾖｳ", _
    "南条", _
    "015", _
    "ｲﾏｼﾞﾖｳ", _
    "今庄" _
    })
    End Function

    ''' <summary>
    ''' The last bank in the range. Ten branches give 33 strings, ending with "023", "ﾆｼﾀ" and "西田".
    ''' </summary>
    Private Function bankListProc6860(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
    "6860", _
    "ﾂﾙｶﾞﾐｶﾀﾉｳｷﾖｳ", _
    "敦賀美方農協", _
    "001", _
    "ﾎﾝﾃﾝ", _
    "本店", _
    "004", _
    "ﾄｳﾌﾞ", _
    "東部", _
    "006", _
    "ｱﾜﾉ", _
    "粟野", _
    "007", _
    "ﾂﾙｶﾞ", _
    "敦賀", _
    "011", _
    "ﾐﾊﾏ", _
    "みはま", _
    "012", _
    "ﾐﾊﾏﾋｶﾞｼ", _
    "みはま東", _
    "013", _
    "ﾐﾊﾏﾐﾅﾐ", _
    "みはま南", _
    "021", _
    "ﾐｶﾀｺﾞｺ", _
    "三方五湖", _
    "022", _
    "ﾐｿﾐ", _
    "三十三", _
    "023", _
    "ﾆｼﾀ", _
    "西田" _
    })
    End Function

End Class
