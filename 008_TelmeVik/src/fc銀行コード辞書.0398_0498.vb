' Holds one lookup table per bank for bank codes 0398 through 0498, each kept in its own private
' function. Each function builds a flat string array of triples and passes it to bankSub along
' with the caller's branch code, returning bankSub's result unchanged. The first triple holds the
' four-digit bank code with the bank's half-width kana and kanji names, and every later triple
' holds a three-character branch code with that branch's kana and kanji names. The array is
' rebuilt on each call, so the tables share no state and can be called in any order. The suffix of
' each function name equals the first element of its array, so a new table should keep the two in
' step.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' The array is read in groups of three, so adding a branch means adding exactly three strings.
    ''' If one element were missing, every later code would slide into a name slot and every later
    ''' name into a code slot. Branch codes in this table start at 111 rather than 001, so nothing
    ''' here is listed under "001".
    ''' </summary>
    Private Function bankListProc0398(ByVal i支店コード As String) As String
        ' The kana column follows one style throughout this class. Small kana are written
        ' full-size, as in ｼﾝｼﾞﾕｸ and ｷﾖｳﾄ, and long vowels are written with an ASCII hyphen, as
        ' in ｲﾝﾀ-ﾈﾂﾄ. New entries should use the same style so they match the existing rows.
        Return bankSub(i支店コード, New String() { _
                     "0398", "ｱｵｿﾞﾗ", "あおぞら", _
                     "111", "ﾎﾝﾃﾝ", "本店", _
                     "112", "ｼﾝｼﾞﾕｸ", "新宿", _
                     "113", "ﾆﾎﾝﾊﾞｼ", "日本橋", _
                     "114", "ｼﾌﾞﾔ", "渋谷", _
                     "115", "ｳｴﾉ", "上野", _
                     "116", "ｲｹﾌﾞｸﾛ", "池袋", _
                     "121", "ﾖｺﾊﾏ", "横浜", _
                     "131", "ﾁﾊﾞ", "千葉", _
                     "181", "ｲﾝﾀ-ﾈﾂﾄ", "インターネット", _
                     "211", "ｵｵｻｶ", "大阪", _
                     "212", "ｳﾒﾀﾞ", "梅田", _
                     "213", "ｶﾝｻｲ", "関西", _
                     "221", "ｷﾖｳﾄ", "京都", _
                     "311", "ﾅｺﾞﾔ", "名古屋", _
                     "411", "ﾌｸｵｶ", "福岡", _
                     "511", "ｾﾝﾀﾞｲ", "仙台", _
                     "611", "ﾋﾛｼﾏ", "広島", _
                     "711", "ｻﾂﾎﾟﾛ", "札幌", _
                     "811", "ﾀｶﾏﾂ", "高松", _
                     "911", "ｶﾅｻﾞﾜ", "金沢"})
    End Function

    ''' <summary>
    ''' Branch codes are listed in ascending order, from 003 through 802. For branches 071 to 075
    ''' the kanji name ends in 出張所 but the kana name leaves it out, so neither column can be
    ''' generated from the other.
    ''' </summary>
    Private Function bankListProc0401(ByVal i支店コード As String) As String
        ' Codes are kept as text with their leading zeros, so "003" and "3" are different strings
        ' in this array.
        Return bankSub(i支店コード, New String() { _
                     "0401", "ｼﾃｲﾊﾞﾝｸ", "シティバンク", _
                     "003", "ｼﾝｼﾞﾕｸﾐﾅﾐｸﾞﾁ", "新宿南口", _
                     "020", "ｱｵﾔﾏ", "青山", _
                     "021", "ｵｵﾃﾏﾁ", "大手町", _
                     "022", "ｷﾞﾝｻﾞ", "銀座", _
                     "024", "ｼﾝｻｲﾊﾞｼ", "心斎橋", _
                     "025", "ｳﾒﾀﾞ", "梅田", _
                     "029", "ﾀﾁｶﾜ", "立川", _
                     "030", "ｺﾞﾀﾝﾀﾞ", "五反田", _
                     "033", "ｼﾌﾞﾔ", "渋谷", _
                     "035", "ｻﾂﾎﾟﾛ", "札幌", _
                     "037", "ｲｹﾌﾞｸﾛ", "池袋", _
                     "038", "ﾋﾛｵ", "広尾", _
                     "040", "ｼﾝｼﾞﾕｸﾋｶﾞｼｸﾞﾁ", "新宿東口", _
                     "043", "ｷﾖｳﾄ", "京都", _
                     "045", "ﾌｸｵｶ", "福岡", _
                     "046", "ﾁﾊﾞ", "千葉", _
                     "047", "ｳﾗﾜ", "浦和", _
                     "048", "ｱｼﾔ", "芦屋", _
                     "049", "ｵｵｻｶｴｷﾏｴ", "大阪駅前", _
                     "052", "ﾆﾎﾝﾊﾞｼ", "日本橋", _
                     "053", "ﾄｳｷﾖｳｴｷﾏｴ", "東京駅前", _
                     "071", "ﾌｼﾞｻﾜ", "藤沢出張所", _
                     "072", "ｼﾞﾕｳｶﾞｵｶ", "自由が丘出張所", _
                     "073", "ﾅｺﾞﾔｴｷ", "名古屋駅出張所", _
                     "075", "ｱｵﾊﾞﾀﾞｲ", "青葉台出張所", _
                     "090", "ｲﾝﾀ-ﾈﾂﾄ", "インターネット", _
                     "730", "ﾎﾝﾃﾝ", "本店", _
                     "731", "ｱｶｻｶ", "赤坂", _
                     "732", "ﾅｺﾞﾔ", "名古屋", _
                     "734", "ｵｵｻｶ", "大阪", _
                     "735", "ｺｳﾍﾞ", "神戸", _
                     "736", "ﾖｺﾊﾏ", "横浜", _
                     "802", "ﾔﾏﾌﾞｷ", "ヤマブキ"})
    End Function

    ''' <summary>
    ''' This is the smallest table shape used here: one bank triple plus one branch triple, six
    ''' strings in all. The same shape appears in 0403, 0413, 0414 and several later tables.
    ''' </summary>
    Private Function bankListProc0402(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0402", "ｼﾞｴ-ﾋﾟ-ﾓﾙｶﾞﾝ", "ＪＰモルガン", _
                     "001", "ﾄｳｷﾖｳ", "東京"})
    End Function

    Private Function bankListProc0403(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0403", "ｱﾒﾘｶ", "アメリカ", _
                     "001", "ﾄｳｷﾖｳ", "東京"})
    End Function

    ''' <summary>
    ''' For branches 100 through 160 the kanji name carries the 出張所 suffix while the kana name does
    ''' not. For example, 100 maps to ﾋﾛｵ in kana but 広尾出張所 in kanji.
    ''' </summary>
    Private Function bankListProc0411(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0411", "ﾎﾝｺﾝｼﾔﾝﾊｲ", "香港上海", _
                     "008", "ｵｵｻｶ", "大阪", _
                     "009", "ﾄｳｷﾖｳ", "東京", _
                     "021", "ﾊﾟ-ﾙ", "パール", _
                     "100", "ﾋﾛｵ", "広尾出張所", _
                     "110", "ｱｶｻｶ", "赤坂出張所", _
                     "120", "ﾖｺﾊﾏ", "横浜出張所", _
                     "130", "ﾏﾙﾉｳﾁ", "丸の内出張所", _
                     "140", "ﾏﾙﾉｳﾁｱﾙﾌｱ", "丸の内アルファ出張所", _
                     "150", "ｱｶｻｶｱﾙﾌｱ", "赤坂アルファ出張所", _
                     "160", "ｵｵｻｶｼﾝ", "大阪新出張所"})
    End Function

    Private Function bankListProc0413(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0413", "ｽﾀﾝﾀﾞ-ﾄﾞﾁﾔ-ﾀ-ﾄﾞ", "スタンダードチャータード", _
                     "001", "ﾄｳｷﾖｳ", "東京"})
    End Function

    Private Function bankListProc0414(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0414", "ﾊﾞ-ｸﾚｲｽﾞ", "バークレイズ", _
                     "001", "ﾄｳｷﾖｳ", "東京"})
    End Function

    ''' <summary>
    ''' In the kana name a period takes the place of the ・ used in the kanji name, as in
    ''' ｸﾚﾃﾞｲ.ｱｸﾞﾘｺﾙ against クレディ・アグリコル. The 0444, 0456 and 0457 tables follow the same rule.
    ''' </summary>
    Private Function bankListProc0421(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0421", "ｸﾚﾃﾞｲ.ｱｸﾞﾘｺﾙ", "クレディ・アグリコル", _
                     "001", "ﾄｳｷﾖｳ", "東京", _
                     "002", "ｵｵｻｶﾁﾕｳｻﾞｲｲﾝｼﾞﾑ", "大阪駐在員事務所"})
    End Function

    ''' <summary>
    ''' Branches 003 and 004 have kanji names ending in 出張所, but their kana names are just the place
    ''' names.
    ''' </summary>
    Private Function bankListProc0423(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0423", "ｶﾝｺｸｶﾞｲｶﾝ", "韓国外換", _
                     "001", "ﾄｳｷﾖｳ", "東京", _
                     "002", "ｵｵｻｶ", "大阪", _
                     "003", "ﾌｸｵｶ", "福岡出張所", _
                     "004", "ｼﾝｼﾞﾕｸ", "新宿出張所"})
    End Function

    Private Function bankListProc0424(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0424", "ｲﾝﾄﾞ", "印度", _
                     "001", "ﾄｳｷﾖｳ", "東京", _
                     "002", "ｵｵｻｶ", "大阪"})
    End Function

    Private Function bankListProc0425(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0425", "ﾁﾖｳﾎｳｺｸｻｲｼﾖｳ", "兆豊國際商業", _
                     "001", "ﾄｳｷﾖｳ", "東京"})
    End Function

    Private Function bankListProc0426(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0426", "ﾊﾞﾝｺﾂｸ", "バンコック", _
                     "001", "ﾄｳｷﾖｳ", "東京", _
                     "002", "ｵｵｻｶ", "大阪"})
    End Function

    Private Function bankListProc0429(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0429", "ﾊﾞﾝｸﾈｶﾞﾗｲﾝﾄﾞﾈｼｱ", "バンクネガラインドネシア", _
                     "001", "ﾄｳｷﾖｳ", "東京"})
    End Function

    ''' <summary>
    ''' The only branch in this table is 841, not 001. Because of this, a lookup with "001" finds no
    ''' matching row here, even though it matches in most of the neighbouring tables.
    ''' </summary>
    Private Function bankListProc0430(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0430", "ﾄﾞｲﾂ", "ドイツ", _
                     "841", "ﾄｳｷﾖｳ", "東京"})
    End Function

    ''' <summary>
    ''' Branch 002 carries 出張所 only in its kanji name. The branch codes jump from 002 to 010, 020
    ''' and 030 rather than running on consecutively.
    ''' </summary>
    Private Function bankListProc0432(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0432", "ﾌﾞﾗｼﾞﾙ", "ブラジル", _
                     "001", "ﾄｳｷﾖｳ", "東京", _
                     "002", "ｺﾞﾀﾝﾀﾞ", "五反田出張所", _
                     "010", "ﾊﾏﾏﾂ", "浜松", _
                     "020", "ﾅｺﾞﾔ", "名古屋", _
                     "030", "ｸﾞﾝﾏ", "群馬"})
    End Function

    Private Function bankListProc0442(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0442", "ﾆﾕ-ﾖ-ｸﾒﾛﾝ", "ニューヨークメロン", _
                     "001", "ﾄｳｷﾖｳ", "東京", _
                     "002", "ｵｵｻｶ", "大阪"})
    End Function

    ''' <summary>
    ''' The bank's kana name spells out the long vowels with hyphens and uses a period as a
    ''' separator. The kanji name uses ー and ・ in those places instead.
    ''' </summary>
    Private Function bankListProc0444(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0444", "ｵ-ﾊﾞ-ｼ-.ﾁﾔｲﾆ-ｽﾞ", "オーバーシー・チャイニーズ", _
                     "001", "ﾄｳｷﾖｳ", "東京"})
    End Function

    Private Function bankListProc0456(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0456", "ﾕﾊﾞﾌ-ｱﾗﾌﾞ.ﾌﾗﾝｽﾚ", "ユバフーアラブ・フランス連合", _
                     "001", "ﾄｳｷﾖｳ", "東京", _
                     "002", "ｵｵｻｶ", "大阪"})
    End Function

    Private Function bankListProc0457(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0457", "ﾎﾟ-ﾃｲｺﾞﾝ.ｱ-ｹﾞ-", "ポーティゴン・アーゲー", _
                     "001", "ﾄｳｷﾖｳ", "東京"})
    End Function

    ''' <summary>
    ''' The kanji name is written in full-width Latin letters (ＤＢＳ), while the kana column spells
    ''' the letters out phonetically. Tables 0402 and 0472 follow the same pattern.
    ''' </summary>
    Private Function bankListProc0458(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0458", "ﾃﾞｲ-ﾋﾞ-ｴｽ", "ＤＢＳ", _
                     "001", "ﾄｳｷﾖｳ", "東京"})
    End Function

    Private Function bankListProc0461(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0461", "ｺﾒﾙﾂ", "コメルツ", _
                     "001", "ﾄｳｷﾖｳ", "東京"})
    End Function

    Private Function bankListProc0468(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0468", "ｲﾝﾄﾞｽﾃｲﾄ", "インドステイト", _
                     "001", "ﾄｳｷﾖｳ", "東京", _
                     "002", "ｵｵｻｶ", "大阪"})
    End Function

    Private Function bankListProc0471(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0471", "ｶﾅﾀﾞﾛｲﾔﾙ", "カナダロイヤル", _
                     "001", "ﾄｳｷﾖｳ", "東京"})
    End Function

    ''' <summary>
    ''' This table lists branches 001 through 010 in order, then 801 and 802. The ascending order
    ''' holds across the gap.
    ''' </summary>
    Private Function bankListProc0472(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0472", "ｴｽﾋﾞ-ｼﾞｴ-", "ＳＢＪ", _
                     "001", "ﾎﾝﾃﾝ", "本店", _
                     "002", "ｵｵｻｶ", "大阪", _
                     "003", "ﾌｸｵｶ", "福岡", _
                     "004", "ﾄｳｷﾖｳ", "東京", _
                     "005", "ｳｴﾎﾝﾏﾁ", "上本町", _
                     "006", "ｳｴﾉ", "上野", _
                     "007", "ﾖｺﾊﾏ", "横浜", _
                     "008", "ｺｳﾍﾞ", "神戸", _
                     "009", "ｼﾝｼﾞﾕｸ", "新宿", _
                     "010", "ﾅｺﾞﾔ", "名古屋", _
                     "801", "ﾒ-ﾙｵ-ﾀﾞ-", "メールオーダー", _
                     "802", "ﾀﾞｲｲﾁｾﾝﾀ-", "第一センター"})
    End Function

    Private Function bankListProc0477(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0477", "ｳﾘｲ", "ウリィ", _
                     "001", "ﾄｳｷﾖｳ", "東京"})
    End Function

    Private Function bankListProc0480(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0480", "ﾊﾅ", "ハナ", _
                     "001", "ﾄｳｷﾖｳ", "東京"})
    End Function

    ''' <summary>
    ''' Branch 005 pairs the kana ﾄｳｷﾖｳｵｵﾃﾏﾁ with the kanji 東京大手町, a longer name than branch 001's
    ''' ﾄｳｷﾖｳ/東京. The two rows stay separate entries under different codes.
    ''' </summary>
    Private Function bankListProc0489(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0489", "ﾁﾕｳｺﾞｸ", "中國", _
                     "001", "ﾄｳｷﾖｳ", "東京", _
                     "002", "ｵｵｻｶ", "大阪", _
                     "003", "ﾖｺﾊﾏ", "横浜", _
                     "004", "ﾅｺﾞﾔ", "名古屋", _
                     "005", "ﾄｳｷﾖｳｵｵﾃﾏﾁ", "東京大手町", _
                     "006", "ｺｳﾍﾞ", "神戸"})
    End Function

    ''' <summary>
    ''' This is the last table in this class and uses the same two-triple shape as 0402. Any new
    ''' bank code above 0498 would need its own function following this same pattern.
    ''' </summary>
    Private Function bankListProc0498(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                     "0498", "ﾁﾕｳｼﾖｳｷｷﾞﾖｳ", "中小企業", _
                     "001", "ﾄｳｷﾖｳ", "東京"})
    End Function
End Class
