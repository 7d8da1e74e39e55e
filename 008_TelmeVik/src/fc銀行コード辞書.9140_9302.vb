' Provides part of a bank and branch code dictionary, with one private function for each
' four-digit bank code (twenty-four here, from 9140 to 9302). Each function passes its incoming
' branch code unchanged to bankSub, along with a fixed literal table. The table starts with the
' bank code, its half-width kana name and its kanji name, followed by one triple per branch:
' three-digit code, kana name, kanji name. The functions keep no state and do no work of their
' own, so the returned string is whatever bankSub produces, and every table must keep that strict
' triple layout.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Smallest table shape: one bank triple and a single branch triple "001", so bankSub receives
    ''' seven arguments in all.
    ''' </summary>
    Private Function bankListProc9140(ByVal i支店コード As String) As String
        ' Kana strings write small kana with full-size letters (ﾎﾝｼﾖ rather than a small ｮ), and
        ' new entries here follow the same form.
        Return bankSub(i支店コード, _
           "9140", "ｺｺﾉｴﾏﾁﾊﾝﾀﾞﾉｳｷﾖｳ", "九重町飯田農協", _
           "001", "ﾎﾝｼﾖ", "本所")
    End Function

    ''' <summary>
    ''' Same single-branch shape as 9140; only the bank code and the two bank names differ.
    ''' </summary>
    Private Function bankListProc9145(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9145", "ｵｵｲﾀｵｵﾔﾏﾏﾁﾉｳｷﾖｳ", "大分大山町農協", _
           "001", "ﾎﾝｼﾖ", "本所")
    End Function

    ''' <summary>
    ''' Again one bank triple and the lone branch "001".
    ''' </summary>
    Private Function bankListProc9152(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9152", "ｼﾓｺﾞｳﾉｳｷﾖｳ", "下郷農協", _
           "001", "ﾎﾝｼﾖ", "本所")
    End Function

    ''' <summary>
    ''' Largest table in this part, with 22 branch triples (70 arguments including the branch code).
    ''' Numbering starts at "100" with no "001", so a "001" lookup for this bank has no row.
    ''' </summary>
    Private Function bankListProc9169(ByVal i支店コード As String) As String
        ' Codes come in loose groups with gaps (100–109, 120–125, 130, 140–142, 150–151, 160–163).
        ' An unlisted number such as "101" is simply absent from the table.
        Return bankSub(i支店コード, _
           "9169", "ﾐﾔｻﾞｷﾁﾕｳｵｳﾉｳｷﾖｳ", "宮崎中央農協", _
           "100", "ﾎﾝﾃﾝ", "本店", _
           "102", "ﾐﾔｻﾞｷ", "宮崎", _
           "104", "ｵｵﾖﾄﾞ", "大淀", _
           "106", "ｲｷﾒ", "生目", _
           "108", "ｷﾀ", "北", _
           "109", "ｽﾐﾖｼ", "住吉", _
           "120", "ﾐﾅﾐﾐﾔｻﾞｷ", "南宮崎", _
           "121", "ｶﾉｳ", "加納", _
           "122", "ｱｶｴ", "赤江", _
           "123", "ｱｶｴﾐﾅﾐ", "赤江南", _
           "124", "ﾂﾈﾋｻ", "恒久", _
           "125", "ｷﾊﾞﾅ", "木花", _
           "130", "ﾀﾉ", "田野", _
           "140", "ｻﾄﾞﾜﾗ", "佐土原", _
           "141", "ﾅｶ", "那珂", _
           "142", "ﾆｼｻﾄﾞﾜﾗ", "西佐土原", _
           "150", "ﾀｶｵｶ", "高岡", _
           "151", "ﾑｶｻ", "穆佐", _
           "160", "ｸﾆﾄﾐ", "国富", _
           "161", "ﾔﾂｼﾛ", "八代", _
           "162", "ｷﾜｷ", "木脇", _
           "163", "ﾓﾘﾅｶﾞ", "森永")
    End Function

    ''' <summary>
    ''' Single-branch table with "001" only.
    ''' </summary>
    Private Function bankListProc9177(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9177", "ｱﾔﾁﾖｳﾉｳｷﾖｳ", "綾町農協", _
           "001", "ﾎﾝｼﾖ", "本所")
    End Function

    ''' <summary>
    ''' The main office sits at "099", just below the numbered offices that run from "100" to "240",
    ''' giving 15 triples.
    ''' </summary>
    Private Function bankListProc9178(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9178", "ﾊﾏﾕｳﾉｳｷﾖｳ", "はまゆう農協", _
           "099", "ﾎﾝｼﾖ", "本所", _
           "100", "ﾆﾁﾅﾝ", "日南", _
           "110", "ｳﾄﾞ", "鵜戸", _
           "120", "ﾄｳｺﾞｳ", "東郷", _
           "130", "ｵﾋﾞ", "飫肥", _
           "140", "ｻｶﾀﾆ", "酒谷", _
           "150", "ﾎｿﾀﾞ", "細田", _
           "160", "ｱｶﾞﾀ", "吾田", _
           "170", "ｷﾀｺﾞｳ", "北郷", _
           "180", "ﾅﾝｺﾞｳ", "南郷", _
           "200", "ｲﾁｷ", "市木", _
           "210", "ｸｼﾏ", "串間", _
           "220", "ｷﾀｶﾀ", "北方", _
           "230", "ﾎﾝｼﾞﾖｳ", "本城", _
           "240", "ﾄｲ", "都井")
    End Function

    ''' <summary>
    ''' Single-branch table with "001" only.
    ''' </summary>
    Private Function bankListProc9181(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9181", "ｸｼﾏｼｵｵﾂｶﾉｳｷﾖｳ", "串間市大束農協", _
           "001", "ﾎﾝｼﾖ", "本所")
    End Function

    ''' <summary>
    ''' Sixteen triples from "001" to "090". The kanji name for "073" carries a trailing suffix that
    ''' its kana name lacks, so the two name columns are independent strings, not transliterations
    ''' of each other.
    ''' </summary>
    Private Function bankListProc9184(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9184", "ﾐﾔｺﾉｼﾞﾖｳﾉｳｷﾖｳ", "都城農協", _
           "001", "ﾎﾝｼﾖ", "本所", _
           "011", "ﾋﾒｷﾞ", "姫城", _
           "012", "ｲｿｲﾁ", "五十市", _
           "013", "ｲﾜﾖｼ", "祝吉", _
           "014", "ｵｷﾐｽﾞ", "沖水", _
           "015", "ｼﾜﾁ", "志和池", _
           "021", "ｳﾒｷﾀ", "梅北", _
           "022", "ﾔｽﾋｻ", "安久", _
           "030", "ｼﾖｳﾅｲ", "庄内", _
           "040", "ﾆｼﾀﾞｹ", "西岳", _
           "050", "ﾐﾏﾀ", "三股", _
           "060", "ﾔﾏﾉｸﾁ", "山之口", _
           "070", "ﾀｶｼﾞﾖｳ", "高城", _
           "073", "ｱﾘﾐｽﾞ", "有水出張所", _
           "080", "ﾔﾏﾀﾞ", "山田", _
           "090", "ﾀｶｻﾞｷ", "高崎")
    End Function

    ''' <summary>
    ''' Eight triples. After "012" the codes skip "013" and "015", so those numbers have no row.
    ''' </summary>
    Private Function bankListProc9193(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9193", "ｺﾊﾞﾔｼﾉｳｷﾖｳ", "こばやし農協", _
           "001", "ﾎﾝｼﾖ", "本所", _
           "011", "ﾋｶﾞｼ", "東", _
           "012", "ﾆｼ", "西", _
           "014", "ｷﾀ", "北", _
           "016", "ﾁﾕｳｵｳ", "中央", _
           "020", "ﾀｶﾊﾙ", "高原", _
           "030", "ﾉｼﾞﾘ", "野尻", _
           "040", "ｽｷ", "須木")
    End Function

    ''' <summary>
    ''' The main office "001" uses the kana ﾎﾝﾃﾝ rather than ﾎﾝｼﾖ. Both spellings occur across these
    ''' tables, so the name is per bank, not fixed by code.
    ''' </summary>
    Private Function bankListProc9197(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9197", "ｴﾋﾞﾉｼﾉｳｷﾖｳ", "えびの市農協", _
           "001", "ﾎﾝﾃﾝ", "本店", _
           "010", "ｲｲﾉ", "飯野", _
           "020", "ｶｸﾄｳ", "加久藤", _
           "030", "ﾏｻｷ", "真幸")
    End Function

    ''' <summary>
    ''' Five triples with "003" missing. Two kanji names carry a suffix absent from their kana.
    ''' </summary>
    Private Function bankListProc9200(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9200", "ｺﾕﾉｳｷﾖｳ", "児湯農協", _
           "001", "ﾎﾝｼﾖ", "本所", _
           "002", "ｼﾝﾄﾐ", "新富", _
           "004", "ｷｼﾞﾖｳ", "木城", _
           "005", "ﾆﾕｳﾀ", "新田出張所", _
           "006", "ｶﾐﾆﾕｳﾀ", "上新田出張所")
    End Function

    ''' <summary>
    ''' Two triples, "001" and "003", with nothing at "002".
    ''' </summary>
    Private Function bankListProc9203(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9203", "ｵｽｽﾞﾉｳｷﾖｳ", "尾鈴農協", _
           "001", "ﾎﾝｼﾖ", "本所", _
           "003", "ﾂﾉ", "都農")
    End Function

    ''' <summary>
    ''' Eight triples: "001", then codes stepping by ten from "010" to "070".
    ''' </summary>
    Private Function bankListProc9205(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9205", "ｻｲﾄﾉｳｷﾖｳ", "西都農協", _
           "001", "ﾎﾝｼﾖ", "本所", _
           "010", "ﾁﾕｳｵｳ", "中央", _
           "020", "ﾎｷﾀ", "穂北", _
           "030", "ﾄﾉｺｵﾘ", "都於郡", _
           "040", "ﾐﾉｳ", "三納", _
           "050", "ｻﾝｻﾞｲ", "三財", _
           "060", "ﾆｼﾒﾗ", "西米良", _
           "070", "ﾋｶﾞｼﾒﾗ", "東米良")
    End Function

    ''' <summary>
    ''' Fifteen triples numbered from "100". Sub-codes such as "132", "151" and "162" sit between
    ''' the round tens.
    ''' </summary>
    Private Function bankListProc9208(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9208", "ﾉﾍﾞｵｶﾉｳｷﾖｳ", "延岡農協", _
           "100", "ﾎﾝﾃﾝ", "本店", _
           "110", "ﾄﾄﾛ", "土々呂", _
           "120", "ｲｶﾞﾀ", "伊形", _
           "130", "ﾂﾈﾄﾐ", "恒富", _
           "132", "ｱﾀｺﾞ", "あたご", _
           "140", "ﾋｶﾞｼﾉﾍﾞｵｶ", "東延岡", _
           "150", "ｵｶﾄﾐ", "岡富", _
           "151", "ﾄﾐﾔﾏ", "富美山出張所", _
           "160", "ﾐﾅﾐｶﾀ", "南方", _
           "162", "ﾋﾗﾀ", "平田", _
           "170", "ﾆｼｼﾅ", "西階", _
           "180", "ﾄｳﾐ", "東海", _
           "190", "ｷﾀｶﾀ", "北方", _
           "200", "ｷﾀｶﾞﾜ", "北川", _
           "210", "ｷﾀｳﾗ", "北浦")
    End Function

    ''' <summary>
    ''' Fifteen triples, with "100" listed last after "080", so the tables are not all kept in
    ''' ascending code order. Kana names like ﾄｳｺﾞｳ, ﾅﾝｺﾞｳ and ｷﾀｺﾞｳ also appear under 9178 with
    ''' other codes; codes and names are unique only within one table.
    ''' </summary>
    Private Function bankListProc9213(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9213", "ﾋﾕｳｶﾞﾉｳｷﾖｳ", "日向農協", _
           "001", "ﾋﾕｳｶﾞ", "日向", _
           "002", "ｲﾜﾜｷ", "岩脇", _
           "003", "ﾐﾐﾂ", "美々津", _
           "004", "ﾋﾁﾔ", "日知屋", _
           "005", "ｻﾞｲｺｳｼﾞ", "財光寺", _
           "006", "ｼｵﾐ", "塩見", _
           "010", "ｶﾄﾞｶﾞﾜ", "門川", _
           "012", "ｸｻｶﾞﾜ", "草川", _
           "030", "ﾄｳｺﾞｳ", "東郷", _
           "040", "ﾅﾝｺﾞｳ", "南郷", _
           "050", "ｻｲｺﾞｳ", "西郷", _
           "060", "ｷﾀｺﾞｳ", "北郷", _
           "070", "ﾓﾛﾂｶ", "諸塚", _
           "080", "ｼｲﾊﾞ", "椎葉", _
           "100", "ﾎﾝﾃﾝ", "本店")
    End Function

    ''' <summary>
    ''' Six triples, with the main office at "101" and no "100".
    ''' </summary>
    Private Function bankListProc9221(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9221", "ﾀｶﾁﾎﾁｸﾉｳｷﾖｳ", "高千穂地区農協", _
           "101", "ﾎﾝｼﾖ", "本所", _
           "102", "ｲﾜﾄ", "岩戸", _
           "103", "ﾀﾊﾞﾙ", "田原", _
           "104", "ｶﾐﾉ", "上野", _
           "110", "ﾋﾉｶｹﾞ", "日之影", _
           "120", "ｺﾞｶｾ", "五ヶ瀬")
    End Function

    ''' <summary>
    ''' Twenty triples (64 arguments), codes "001" to "041" with gaps. The kana ｻｸﾗｼﾞﾏ here is
    ''' "024", while the same kana under 9234 is "112".
    ''' </summary>
    Private Function bankListProc9229(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9229", "ｶｺﾞｼﾏﾁﾕｳｵｳﾉｳｷﾖｳ", "かごしま中央農協", _
           "001", "ﾎﾝﾃﾝ", "本店", _
           "002", "ﾊﾗﾗ", "原良", _
           "005", "ｱﾗﾀ", "荒田", _
           "011", "ｺｵﾘﾓﾄ", "郡元", _
           "013", "ｳｽｷ", "宇宿", _
           "017", "ｶﾓｲｹｼﾝﾏﾁ", "鴨池新町", _
           "020", "ｿｳﾑﾀ", "草牟田", _
           "023", "ｼﾓﾀ", "下田", _
           "024", "ｻｸﾗｼﾞﾏ", "桜島", _
           "028", "ﾆｼﾀﾞ", "西田", _
           "032", "ﾀｶﾞﾐ", "田上", _
           "033", "ｺﾔﾏﾀﾞ", "小山田", _
           "034", "ﾖｼﾉ", "吉野", _
           "035", "ﾋﾛｷ", "広木", _
           "036", "ｼﾓｲｼｷ", "下伊敷", _
           "037", "ｲｼｷ", "伊敷", _
           "038", "ﾐﾅﾖｼ", "皆与志", _
           "039", "ﾖｼﾀﾞ", "吉田", _
           "040", "ｼﾖｳﾌﾞﾀﾞﾆ", "菖蒲谷", _
           "041", "ｹﾉ", "花野")
    End Function

    ''' <summary>
    ''' Fourteen triples from "100" to "118". The kana bank name contains an ASCII hyphen, which no
    ''' other kana string in this part uses.
    ''' </summary>
    Private Function bankListProc9234(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9234", "ｸﾞﾘ-ﾝｶｺﾞｼﾏﾉｳｷﾖｳ", "グリーン鹿児島農協", _
           "100", "ﾎﾝﾃﾝ", "本店", _
           "101", "ｵﾉ", "小野", _
           "102", "ｲﾇｻﾞｺ", "犬迫", _
           "103", "ﾀﾆﾔﾏﾆｼ", "谷山西", _
           "105", "ﾁﾕｳｻﾞﾝ", "中山", _
           "108", "ｻｸﾗｶﾞｵｶ", "桜ヶ丘", _
           "109", "ｻｶﾉｳｴ", "坂之上", _
           "111", "ﾖｼﾀﾞﾐﾅﾐ", "吉田南", _
           "112", "ｻｸﾗｼﾞﾏ", "桜島", _
           "113", "ﾊｶﾏｺﾞｼ", "袴腰", _
           "114", "ﾀﾆﾔﾏ", "谷山", _
           "115", "ｼﾞｹﾞﾝｼﾞ", "慈眼寺", _
           "117", "ﾌｸﾋﾗ", "福平", _
           "118", "ﾔﾏﾀﾞ", "山田")
    End Function

    ''' <summary>
    ''' Three triples: "001", "003" and "004".
    ''' </summary>
    Private Function bankListProc9240(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9240", "ﾄｳﾌﾞﾉｳｷﾖｳ", "東部農協", _
           "001", "ﾎﾝｼﾖ", "本所", _
           "003", "ｻｻﾇｷ", "笹貫", _
           "004", "ﾔｸｼﾄﾞｳ", "薬師堂")
    End Function

    ''' <summary>
    ''' Ten triples numbered from "100", which is the main office here.
    ''' </summary>
    Private Function bankListProc9251(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9251", "ｲﾌﾞｽｷﾉｳｷﾖｳ", "いぶすき農協", _
           "100", "ﾎﾝｼﾖ", "本所", _
           "106", "ｷｲﾚ", "喜入", _
           "107", "ﾁﾕｳﾌﾞ", "中部", _
           "108", "ﾅﾝﾌﾞ", "南部", _
           "114", "ﾅﾘｶﾜ", "成川", _
           "120", "ｵｵﾔﾏ", "大山", _
           "121", "ｶｲﾓﾝﾁﾕｳｵｳ", "開聞中央", _
           "125", "ｴｲﾁﾕｳｵｳ", "えい中央", _
           "128", "ﾍﾞﾂﾌﾟ", "別府", _
           "132", "ｱｵﾄ", "青戸")
    End Function

    ''' <summary>
    ''' Eight triples. The main office is "001" while every other branch code is in the 100s, so
    ''' numbering need not be contiguous from the main office.
    ''' </summary>
    Private Function bankListProc9257(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9257", "ﾐﾅﾐｻﾂﾏﾉｳｷﾖｳ", "南さつま農協", _
           "001", "ﾎﾝｼﾖ", "本所", _
           "101", "ｶｾﾀﾞ", "加世田", _
           "112", "ｶｻｻ", "笠沙", _
           "115", "ｵｵｳﾗ", "大浦", _
           "116", "ﾎﾞｳﾉﾂ", "坊津", _
           "120", "ﾏｸﾗｻﾞｷ", "枕崎", _
           "132", "ﾁﾗﾝ", "知覧", _
           "141", "ｶﾜﾅﾍﾞ", "川辺")
    End Function

    ''' <summary>
    ''' Ten triples from "100" to "128", all in the 100s.
    ''' </summary>
    Private Function bankListProc9270(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9270", "ｻﾂﾏﾋｵｷﾉｳｷﾖｳ", "さつま日置農協", _
           "100", "ﾎﾝｼﾖ", "本所", _
           "101", "ｸｼｷﾉ", "串木野", _
           "107", "ｲﾁｷ", "市来", _
           "109", "ﾋｶﾞｼｲﾁｷ", "東市来", _
           "113", "ｲｼﾞﾕｳｲﾝ", "伊集院", _
           "118", "ﾏﾂﾓﾄ", "松元", _
           "122", "ｺｵﾘﾔﾏ", "郡山", _
           "124", "ﾋﾖｼ", "日吉", _
           "126", "ﾌｷｱｹﾞ", "吹上", _
           "128", "ｷﾝﾎﾟｳ", "金峰")
    End Function

    ''' <summary>
    ''' Nineteen triples in two ranges, "001"–"017" and "100"–"113". Here "100" is an ordinary
    ''' branch name, and the main office is "001".
    ''' </summary>
    Private Function bankListProc9296(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9296", "ｷﾀｻﾂﾏﾉｳｷﾖｳ", "北さつま農協", _
           "001", "ﾎﾝｼﾖ", "本所", _
           "002", "ﾔﾏｻｷ", "山崎", _
           "003", "ｻｼ", "佐志", _
           "005", "ﾂﾙﾀﾞ", "鶴田", _
           "014", "ｸﾞﾐﾖｳ", "求名", _
           "017", "ｵｵﾑﾗ", "大村", _
           "100", "ｾﾝﾀﾞｲｿｳｺﾞｳ", "川内総合", _
           "101", "ｶﾐｾﾝﾀﾞｲ", "上川内", _
           "102", "ｸﾏﾉｼﾞﾖｳ", "隈之城", _
           "103", "ﾐｽﾞﾋｷ", "水引", _
           "104", "ﾀｶｴ", "高江", _
           "105", "ﾅｶﾞﾄｼ", "永利", _
           "107", "ﾄｳｺﾞｳ", "東郷", _
           "108", "ﾋﾜｷ", "樋脇", _
           "109", "ｲﾘｷ", "入来", _
           "110", "ｺｼｷ", "こしき", _
           "111", "ｲｻｿｳｺﾞｳ", "伊佐総合", _
           "112", "ﾊﾂｷ", "羽月", _
           "113", "ﾋｼｶﾘ", "菱刈")
    End Function

    ''' <summary>
    ''' Last table in this part, with eleven triples from "100" to "116". The kanji name for "114"
    ''' is a single character, so name lengths vary freely.
    ''' </summary>
    Private Function bankListProc9302(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           "9302", "ｶｺﾞｼﾏｲｽﾞﾐﾉｳｷﾖｳ", "鹿児島いずみ農協", _
           "100", "ﾎﾝｼﾖ", "本所", _
           "101", "ｲｽﾞﾐ", "出水", _
           "103", "ｺﾒﾉﾂ", "米ノ津", _
           "104", "ｱｸﾈ", "阿久根", _
           "108", "ﾀｶｵﾉ", "高尾野", _
           "110", "ﾉﾀﾞ", "野田", _
           "111", "ｴｳﾁ", "江内", _
           "112", "ﾐｶｻ", "三笠", _
           "113", "ｵｵｶﾜｳﾁ", "大川内", _
           "114", "ｱｽﾞﾏ", "東", _
           "116", "ﾅｶﾞｼﾏ", "長島")
    End Function

End Class
