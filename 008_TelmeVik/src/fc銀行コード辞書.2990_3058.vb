' Keeps one fixed table of codes, each with a half-width kana name and a kanji name, for each of a
' run of institutions, and answers a branch-code query by handing that table and the code to
' bankSub, a method of the same partial class. All the routines here have the same shape. Each
' builds a local array whose first row describes the institution itself, then returns bankSub's
' result unchanged. The arrays are rebuilt on every call and no field is read or written, so the
' routines share no state and may be called in any order. Nothing in these routines chooses among
' them: the digits in a routine's name are the only link between a bank code and its table.
Imports Microsoft.VisualBasic


Partial Public Class fc銀行コード辞書

#Region "銀行リストプロシージャ(2990 ～ 3058)"
    ''' <summary>
    ''' Each bankListProc routine serves one institution, and the digits in its name equal the bank
    ''' code in the first row of its table (2990 here). A routine for a further institution takes
    ''' its own code in both places.
    ''' </summary>
    Private Function bankListProc2990(ByVal i支店コード As String) As String
        ' The table is a flat array read in rows of three: code, half-width kana name, kanji name.
        ' The first row holds the bank code and the bank's names, and every later row holds one
        ' branch. Adding or dropping a single string shifts every later row out of step, so always
        ' add or remove whole rows.
        Dim w銀行名() As String = {"2990", "ｷﾕｳｼﾕｳﾛｳｷﾝ", "九州労金", _
                                    "812", "ﾎﾝﾃﾝ", "本店", _
                                    "813", "ﾊｶﾀ", "博多", _
                                    "815", "ﾕｸﾊｼ", "行橋", _
                                    "816", "ｷﾀｷﾕｳｼﾕｳﾋｶﾞｼ", "北九州東", _
                                    "819", "ｷﾀｷﾕｳｼﾕｳﾆｼ", "北九州西", _
                                    "821", "ﾉｵｶﾞﾀ", "直方", _
                                    "822", "ｲｲﾂﾞｶ", "飯塚", _
                                    "823", "ﾀｶﾞﾜ", "田川", _
                                    "824", "ｸﾙﾒ", "久留米", _
                                    "825", "ｵｵﾑﾀ", "大牟田", _
                                    "826", "ﾃﾝｼﾞﾝ", "天神", _
                                    "828", "ﾔﾒ", "八女", _
                                    "829", "ﾁｸｼ", "筑紫", _
                                    "830", "ﾌｸｵｶｹﾝﾁﾖｳﾏｴ", "福岡県庁前", _
                                    "831", "ﾔﾅｶﾞﾜ", "柳川", _
                                    "833", "ｺｶﾞ", "古賀", _
                                    "837", "ｵｷﾞﾀｸ", "小城多久", _
                                    "842", "ｻｶﾞ", "佐賀", _
                                    "843", "ﾄｽ", "鳥栖", _
                                    "844", "ｶﾗﾂ", "唐津", _
                                    "845", "ｲﾏﾘ", "伊万里", _
                                    "846", "ｶｼﾏ", "鹿島", _
                                    "848", "ﾀｹｵ", "武雄", _
                                    "852", "ﾅｶﾞｻｷ", "長崎", _
                                    "853", "ｻｾﾎ", "佐世保", _
                                    "854", "ﾎｸｼﾖｳ", "北松", _
                                    "855", "ｼﾏﾊﾞﾗ", "島原", _
                                    "856", "ｲｻﾊﾔ", "諌早", _
                                    "858", "ｵｵﾑﾗ", "大村", _
                                    "859", "ﾅｶﾞｻｷｹﾝﾁﾖｳ", "長崎県庁", _
                                    "862", "ｺﾞﾄｳ", "五島", _
                                    "871", "ｸﾏﾓﾄ", "熊本", _
                                    "872", "ﾔﾂｼﾛ", "八代", _
                                    "873", "ﾐﾅﾏﾀ", "水俣", _
                                    "875", "ﾋﾄﾖｼ", "人吉", _
                                    "876", "ｱﾏｸｻ", "天草", _
                                    "877", "ｳﾄ", "宇土", _
                                    "879", "ｷｸﾁ", "菊池", _
                                    "880", "ﾀﾏﾅ", "玉名", _
                                    "882", "ﾔﾏｶﾞ", "山鹿", _
                                    "884", "ｸﾏﾓﾄｴｷﾏｴ", "熊本駅前", _
                                    "885", "ｸﾏﾓﾄｹﾝﾁﾖｳ", "熊本県庁", _
                                    "892", "ﾅｶﾂ", "中津", _
                                    "893", "ｻｲｷ", "佐伯", _
                                    "894", "ﾍﾞﾂﾌﾟ", "別府", _
                                    "895", "ｷﾕｳｼﾝ", "臼津", _
                                    "896", "ﾂｸﾐ", "津久見", _
                                    "897", "ﾋﾀ", "日田", _
                                    "899", "ﾐｴ", "三重", _
                                    "901", "ﾂﾙｻｷ", "鶴崎", _
                                    "903", "ｵｵｲﾀｹﾝﾁﾖｳ", "大分県庁", _
                                    "905", "ｵｵｲﾀ", "大分", _
                                    "906", "ｳｺｳ", "宇高", _
                                    "907", "ﾀｹﾀ", "竹田", _
                                    "908", "ｸﾆｻｷ", "国東", _
                                    "909", "ｸｽ", "玖珠", _
                                    "911", "ﾐﾔｻﾞｷ", "宮崎", _
                                    "912", "ﾉﾍﾞｵｶ", "延岡", _
                                    "913", "ﾆﾁﾅﾝ", "日南", _
                                    "914", "ﾐﾔｻﾞｷｹﾝﾁﾖｳ", "宮崎県庁", _
                                    "915", "ﾐﾔｺﾉｼﾞﾖｳ", "都城", _
                                    "916", "ｺﾊﾞﾔｼ", "小林", _
                                    "917", "ﾀｶﾅﾍﾞ", "高鍋", _
                                    "918", "ﾋﾕｳｶﾞ", "日向", _
                                    "919", "ｻｲﾄ", "西都", _
                                    "921", "ﾀｶﾁﾎ", "高千穂", _
                                    "924", "ﾐﾔｻﾞｷｼﾔｸｼﾖ", "宮崎市役所出張所", _
                                    "932", "ｶｺﾞｼﾏ", "鹿児島", _
                                    "933", "ｵｵｼﾏ", "大島", _
                                    "934", "ｶﾉﾔ", "鹿屋", _
                                    "935", "ｾﾝﾀﾞｲ", "川内", _
                                    "936", "ｶｾﾀﾞ", "加世田", _
                                    "937", "ｲｽﾞﾐ", "出水", _
                                    "938", "ｶｺﾞｼﾏﾐﾅﾐ", "鹿児島南", _
                                    "939", "ｷﾘｼﾏ", "霧島", _
                                    "941", "ﾀﾈｶﾞｼﾏ", "種子島", _
                                    "942", "ｼﾌﾞｼ", "志布志", _
                                    "943", "ｵｵｸﾁ", "大口", _
                                    "944", "ﾄｸﾉｼﾏ", "徳之島", _
                                    "946", "ｶｺﾞｼﾏｹﾝﾁﾖｳ", "鹿児島県庁"}
        ' Only this institution's table goes to the lookup, so the branch code is matched against
        ' this bank's branches alone.
        Return bankSub(i支店コード, w銀行名)
    End Function
    ''' <summary>
    ''' 沖縄県労金 has its own bank code and routine, separate from 九州労金 in bankListProc2990.
    ''' </summary>
    Private Function bankListProc2997(ByVal i支店コード As String) As String
        ' Branch rows here and in the other tables are in ascending code order, from 952 to 966 in
        ' this one. Keep that order when inserting a branch.
        Dim w銀行名() As String = {"2997", "ｵｷﾅﾜｹﾝﾛｳｷﾝ", "沖縄県労金", _
                                    "952", "ﾎﾝﾃﾝ", "本店", _
                                    "953", "ｹﾝﾁﾖｳ", "県庁", _
                                    "956", "ｳﾗｿｴ", "浦添", _
                                    "957", "ﾌﾃﾝﾏ", "普天間", _
                                    "958", "ｺｻﾞ", "コザ", _
                                    "959", "ﾅｺﾞ", "名護", _
                                    "961", "ﾐﾔｺ", "宮古", _
                                    "962", "ﾔｴﾔﾏ", "八重山", _
                                    "964", "ｸﾞｼｶﾜ", "具志川", _
                                    "965", "ﾖﾅﾊﾞﾙ", "与那原", _
                                    "966", "ｵﾓﾛﾏﾁ", "おもろまち"}
        ' Nothing is done to the branch code before the call or to the result after it. Padding,
        ' trimming and the answer for a code that has no row in the table are all left to bankSub.
        Return bankSub(i支店コード, w銀行名)
    End Function
    ''' <summary>
    ''' 農林中金's branch rows are regional offices running from "100" 札幌 to "870" 那覇, with 本店 at the
    ''' very end under "958". Moving it up to sit beside the bank row would break the ascending code
    ''' order.
    ''' </summary>
    Private Function bankListProc3000(ByVal i支店コード As String) As String
        ' A branch code repeats across institutions. For example, "830" is 福岡県庁前 under 2990, 熊本
        ' here and 帯広 under 3001. A branch code only identifies a branch together with the bank
        ' code of its table.
        Dim w銀行名() As String = {"3000", "ﾉｳﾘﾝﾁﾕｳｷﾝ", "農林中金", _
                                    "100", "ｻﾂﾎﾟﾛ", "札幌", _
                                    "200", "ｱｵﾓﾘ", "青森", _
                                    "220", "ｾﾝﾀﾞｲ", "仙台", _
                                    "230", "ｱｷﾀ", "秋田", _
                                    "240", "ﾔﾏｶﾞﾀ", "山形", _
                                    "250", "ﾌｸｼﾏ", "福島", _
                                    "310", "ｳﾂﾉﾐﾔ", "宇都宮", _
                                    "320", "ﾏｴﾊﾞｼ", "前橋事務所", _
                                    "340", "ﾁﾊﾞ", "千葉", _
                                    "410", "ﾄﾔﾏ", "富山", _
                                    "440", "ﾅｺﾞﾔ", "名古屋", _
                                    "530", "ｵｵｻｶ", "大阪", _
                                    "620", "ｵｶﾔﾏ", "岡山", _
                                    "710", "ﾀｶﾏﾂ", "高松", _
                                    "800", "ﾌｸｵｶ", "福岡", _
                                    "820", "ﾅｶﾞｻｷ", "長崎", _
                                    "830", "ｸﾏﾓﾄ", "熊本", _
                                    "840", "ｵｵｲﾀ", "大分", _
                                    "870", "ﾅﾊ", "那覇", _
                                    "958", "ﾎﾝﾃﾝ", "本店"}
        ' "958" repeats across tables just as "830" does: here it names 本店, while under 2997 the
        ' same string names コザ.
        Return bankSub(i支店コード, w銀行名)
    End Function
    ''' <summary>
    ''' The codes jump from "820" to "828" and then "830". A code in between, such as "825", simply
    ''' has no row, because each row covers one exact code and never a range.
    ''' </summary>
    Private Function bankListProc3001(ByVal i支店コード As String) As String
        ' Three branch rows follow the bank row, so this array holds 4 × 3 = 12 strings. Its
        ' length must stay a multiple of three.
        Dim w銀行名() As String = {"3001", "ﾎﾂｶｲﾄﾞｳｼﾝﾚﾝ", "北海道信連", _
                                    "820", "ﾎﾝｼﾖ", "本所", _
                                    "828", "ｱｻﾋｶﾜ", "旭川", _
                                    "830", "ｵﾋﾞﾋﾛ", "帯広"}
        ' The whole four-row array goes to bankSub with the bank row included, exactly as in the
        ' other routines.
        Return bankSub(i支店コード, w銀行名)
    End Function
    ''' <summary>
    ''' 岩手県信連 has only its head office, 本所 under "001", so its table is the bank row plus one branch
    ''' row.
    ''' </summary>
    Private Function bankListProc3003(ByVal i支店コード As String) As String
        ' Codes are three-character strings with leading zeros, such as "001", not numbers. "1"
        ' would be a different string, so new rows must keep the zero padding.
        Dim w銀行名() As String = {"3003", "ｲﾜﾃｹﾝｼﾝﾚﾝ", "岩手県信連", _
                                    "001", "ﾎﾝｼﾖ", "本所"}
        ' i支店コード is passed on exactly as received, with no zero padding added here. A caller
        ' holding "1" therefore hands over "1", not "001".
        Return bankSub(i支店コード, w銀行名)
    End Function
    ''' <summary>
    ''' 茨城県信連's head office is listed as 本店 under "001". That is the same code that 3003 lists as
    ''' 本所.
    ''' </summary>
    Private Function bankListProc3008(ByVal i支店コード As String) As String
        ' Branch names are kept as each institution spells them, 本店 in some tables and 本所 in
        ' others. Copying one table's wording into another changes the name returned for that
        ' branch.
        Dim w銀行名() As String = {"3008", "ｲﾊﾞﾗｷｹﾝｼﾝﾚﾝ", "茨城県信連", _
                                    "001", "ﾎﾝﾃﾝ", "本店"}
        ' This routine treats 本店 and 本所 alike. Which column of the matching row comes back is
        ' decided by bankSub, not here.
        Return bankSub(i支店コード, w銀行名)
    End Function
    ''' <summary>
    ''' 群馬県信連's only branch code is "005". So "001", the head-office code in many other tables, has
    ''' no row here.
    ''' </summary>
    Private Function bankListProc3010(ByVal i支店コード As String) As String
        Dim w銀行名() As String = {"3010", "ｸﾞﾝﾏｹﾝｼﾝﾚﾝ", "群馬県信連", _
                                    "005", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3011(ByVal i支店コード As String) As String
        ' 埼玉県信連 is the bank row plus one branch row, 本店 under "001".
        Dim w銀行名() As String = {"3011", "ｻｲﾀﾏｹﾝｼﾝﾚﾝ", "埼玉県信連", _
                                    "001", "ﾎﾝﾃﾝ", "本店"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3012(ByVal i支店コード As String) As String
        ' The head office of this federation is under "020", not "001". Head-office codes differ
        ' between institutions, for example "110" under 3017 and "813" under 3031, so none can be
        ' assumed.
        Dim w銀行名() As String = {"3012", "ﾁﾊﾞｹﾝｼﾝﾚﾝ", "千葉県信連", _
                                    "020", "ﾎﾝﾃﾝ", "本店"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    ''' <summary>
    ''' 東京都信連 adds a second row, "061" named 資金. Under 3025 the same "061" is that federation's 本所.
    ''' </summary>
    Private Function bankListProc3013(ByVal i支店コード As String) As String
        Dim w銀行名() As String = {"3013", "ﾄｳｷﾖｳﾄｼﾝﾚﾝ", "東京都信連", _
                                    "001", "ﾎﾝﾃﾝ", "本店", _
                                    "061", "ｼｷﾝ", "資金"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    ''' <summary>
    ''' "008" here is 厚木事務所, but it is 本店 under 3023 and 飯山事務所 under 3016.
    ''' </summary>
    Private Function bankListProc3014(ByVal i支店コード As String) As String
        ' The kana column holds only "ｱﾂｷﾞ" while the kanji column adds 事務所. The two names in a
        ' row need not match word for word, so keep each as it is given rather than deriving one
        ' from the other.
        Dim w銀行名() As String = {"3014", "ｶﾅｶﾞﾜｹﾝｼﾝﾚﾝ", "神奈川県信連", _
                                    "001", "ﾎﾝｼﾖ", "本所", _
                                    "008", "ｱﾂｷﾞ", "厚木事務所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3015(ByVal i支店コード As String) As String
        ' 山梨県信連 has a single head-office row, "001" 本所.
        Dim w銀行名() As String = {"3015", "ﾔﾏﾅｼｹﾝｼﾝﾚﾝ", "山梨県信連", _
                                    "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3016(ByVal i支店コード As String) As String
        ' This table's head office "010" is listed after "006" and "008", because rows are ordered
        ' by code rather than by rank.
        Dim w銀行名() As String = {"3016", "ﾅｶﾞﾉｹﾝｼﾝﾚﾝ", "長野県信連", _
                                    "006", "ﾏﾂﾓﾄ", "松本営業部", _
                                    "008", "ｲｲﾔﾏ", "飯山事務所", _
                                    "010", "ﾎﾝﾃﾝ", "本店"}
        ' For "006" the kana column holds only "ﾏﾂﾓﾄ" while the kanji column reads 松本営業部, another
        ' row whose two names differ in length.
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3017(ByVal i支店コード As String) As String
        ' 新潟県信連's only branch row is its head office under "110".
        Dim w銀行名() As String = {"3017", "ﾆｲｶﾞﾀｹﾝｼﾝﾚﾝ", "新潟県信連", _
                                    "110", "ﾎﾝﾃﾝ", "本店"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3019(ByVal i支店コード As String) As String
        ' 石川県信連 has one branch row, 本所 under "001".
        Dim w銀行名() As String = {"3019", "ｲｼｶﾜｹﾝｼﾝﾚﾝ", "石川県信連", _
                                    "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3020(ByVal i支店コード As String) As String
        ' 岐阜県信連 has one branch row, 本所 under "001".
        Dim w銀行名() As String = {"3020", "ｷﾞﾌｹﾝｼﾝﾚﾝ", "岐阜県信連", _
                                    "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3021(ByVal i支店コード As String) As String
        ' 静岡県信連 lists its head office and three branches, 5 rows of three = 15 strings, with codes
        ' "001", "003", "004" and "009" in ascending order.
        Dim w銀行名() As String = {"3021", "ｼｽﾞｵｶｹﾝｼﾝﾚﾝ", "静岡県信連", _
                                    "001", "ﾎﾝﾃﾝ", "本店", _
                                    "003", "ﾇﾏﾂﾞ", "沼津", _
                                    "004", "ﾌｼﾞ", "富士", _
                                    "009", "ﾊﾏﾏﾂ", "浜松"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3022(ByVal i支店コード As String) As String
        ' 愛知県信連's head office is under "030". "001" has no row in this table.
        Dim w銀行名() As String = {"3022", "ｱｲﾁｹﾝｼﾝﾚﾝ", "愛知県信連", _
                                    "030", "ﾎﾝﾃﾝ", "本店"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3023(ByVal i支店コード As String) As String
        ' The kana column writes ATM in half-width Latin letters, while the kanji column uses
        ' full-width ＡＴＭ. Each column keeps its own character width.
        Dim w銀行名() As String = {"3023", "ﾐｴｹﾝｼﾝﾚﾝ", "三重県信連", _
                                    "008", "ﾎﾝﾃﾝ", "本店", _
                                    "105", "ATMﾄｳｶﾂﾀﾞｲｺﾞ", "ＡＴＭ統括第五"}
        ' The ATM row "105" sits after "008" because of its code. It is the highest code in this
        ' table.
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3024(ByVal i支店コード As String) As String
        ' 福井県信連 has one branch row, 本所 under "001".
        Dim w銀行名() As String = {"3024", "ﾌｸｲｹﾝｼﾝﾚﾝ", "福井県信連", _
                                    "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3025(ByVal i支店コード As String) As String
        ' 滋賀県信連's head office is under "061", the code that names 資金 under 3013.
        Dim w銀行名() As String = {"3025", "ｼｶﾞｹﾝｼﾝﾚﾝ", "滋賀県信連", _
                                    "061", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3026(ByVal i支店コード As String) As String
        ' 京都府信連 has one branch row, 本店 under "001".
        Dim w銀行名() As String = {"3026", "ｷﾖｳﾄﾌｼﾝﾚﾝ", "京都府信連", _
                                    "001", "ﾎﾝﾃﾝ", "本店"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3027(ByVal i支店コード As String) As String
        ' 大阪府信連 lists 本所 under "001" and a second branch, 大阪市, under "024".
        Dim w銀行名() As String = {"3027", "ｵｵｻｶﾌｼﾝﾚﾝ", "大阪府信連", _
                                    "001", "ﾎﾝｼﾖ", "本所", _
                                    "024", "ｵｵｻｶｼ", "大阪市"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3028(ByVal i支店コード As String) As String
        ' 兵庫県信連 has 5 rows of three = 15 strings. The branch codes "001", "003", "007" and "012"
        ' keep ascending order despite the gaps.
        Dim w銀行名() As String = {"3028", "ﾋﾖｳｺﾞｹﾝｼﾝﾚﾝ", "兵庫県信連", _
                                    "001", "ﾎﾝﾃﾝ", "本店", _
                                    "003", "ﾋﾒｼﾞ", "姫路", _
                                    "007", "ｽﾓﾄ", "洲本", _
                                    "012", "ﾀｷﾉ", "滝野"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3030(ByVal i支店コード As String) As String
        ' 和歌山県信連 has one branch row, 本所 under "001".
        Dim w銀行名() As String = {"3030", "ﾜｶﾔﾏｹﾝｼﾝﾚﾝ", "和歌山県信連", _
                                    "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3031(ByVal i支店コード As String) As String
        ' No small kana appear in any kana name here: "ﾄﾂﾄﾘ" and "ﾎﾝｼﾖ" use full-size ﾂ and ﾖ. New
        ' rows should use the same full-size forms.
        Dim w銀行名() As String = {"3031", "ﾄﾂﾄﾘｹﾝｼﾝﾚﾝ", "鳥取県信連", _
                                    "813", "ﾎﾝｼﾖ", "本所"}
        ' 鳥取県信連's head office "813" is the same string that names 博多 under 2990. The two meanings
        ' stay apart only because each sits in its own table.
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3032(ByVal i支店コード As String) As String
        ' 島根県信連 has one branch row, 本所 under "001".
        Dim w銀行名() As String = {"3032", "ｼﾏﾈｹﾝｼﾝﾚﾝ", "島根県信連", _
                                    "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3034(ByVal i支店コード As String) As String
        ' 広島県信連's head office is under "010". 3035 uses the same code for its own 本所.
        Dim w銀行名() As String = {"3034", "ﾋﾛｼﾏｹﾝｼﾝﾚﾝ", "広島県信連", _
                                    "010", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3035(ByVal i支店コード As String) As String
        ' The kana "ﾐﾈｼﾔｸｼﾖﾅｲ" keeps the trailing ﾅｲ for 内, while the kana for 3039's "006" leaves
        ' out 出張所. Each row's kana is kept as given, with no single shortening rule.
        Dim w銀行名() As String = {"3035", "ﾔﾏｸﾞﾁｹﾝｼﾝﾚﾝ", "山口県信連", _
                                    "010", "ﾎﾝｼﾖ", "本所", _
                                    "011", "ﾐﾈｼﾔｸｼﾖﾅｲ", "美祢市役所内", _
                                    "050", "ｹﾝﾁﾖｳﾅｲ", "県庁内"}
        ' 山口県信連's three branch rows make 4 × 3 = 12 strings, ascending from "010" to "050".
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3036(ByVal i支店コード As String) As String
        ' 徳島県信連 has one branch row, 本所 under "001".
        Dim w銀行名() As String = {"3036", "ﾄｸｼﾏｹﾝｼﾝﾚﾝ", "徳島県信連", _
                                    "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3037(ByVal i支店コード As String) As String
        ' 香川県信連's head office is under "100", the same string that names 札幌 under 3000.
        Dim w銀行名() As String = {"3037", "ｶｶﾞﾜｹﾝｼﾝﾚﾝ", "香川県信連", _
                                    "100", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3038(ByVal i支店コード As String) As String
        ' 愛媛県信連 lists 本所 under "001" and a second branch, 愛媛県庁, under "040".
        Dim w銀行名() As String = {"3038", "ｴﾋﾒｹﾝｼﾝﾚﾝ", "愛媛県信連", _
                                    "001", "ﾎﾝｼﾖ", "本所", _
                                    "040", "ｴﾋﾒｹﾝﾁﾖｳ", "愛媛県庁"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3039(ByVal i支店コード As String) As String
        ' "ﾅﾝｺﾞｸｼﾔｸｼﾖ" is shorter than 南国市役所出張所, like "ﾐﾔｻﾞｷｼﾔｸｼﾖ" under 2990's "924".
        Dim w銀行名() As String = {"3039", "ｺｳﾁｹﾝｼﾝﾚﾝ", "高知県信連", _
                                    "001", "ﾎﾝｼﾖ", "本所", _
                                    "006", "ﾅﾝｺﾞｸｼﾔｸｼﾖ", "南国市役所出張所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3040(ByVal i支店コード As String) As String
        ' 福岡県信連 has one branch row, 本所 under "001". That code has no row in 2990's 九州労金 table,
        ' whose branches start at "812".
        Dim w銀行名() As String = {"3040", "ﾌｸｵｶｹﾝｼﾝﾚﾝ", "福岡県信連", _
                                    "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3041(ByVal i支店コード As String) As String
        ' 佐賀県信連 has one branch row, 本所 under "001".
        Dim w銀行名() As String = {"3041", "ｻｶﾞｹﾝｼﾝﾚﾝ", "佐賀県信連", _
                                    "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3044(ByVal i支店コード As String) As String
        ' 大分県信連 has one branch row, 本所 under "001".
        Dim w銀行名() As String = {"3044", "ｵｵｲﾀｹﾝｼﾝﾚﾝ", "大分県信連", _
                                    "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3045(ByVal i支店コード As String) As String
        ' 宮崎県信連 has one branch row, 本所 under "001".
        Dim w銀行名() As String = {"3045", "ﾐﾔｻﾞｷｹﾝｼﾝﾚﾝ", "宮崎県信連", _
                                    "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3046(ByVal i支店コード As String) As String
        ' 鹿児島県信連 has one branch row, 本所 under "001".
        Dim w銀行名() As String = {"3046", "ｶｺﾞｼﾏｹﾝｼﾝﾚﾝ", "鹿児島県信連", _
                                    "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    Private Function bankListProc3056(ByVal i支店コード As String) As String
        ' A one-branch table still needs the bank row first. The single branch row follows it, so
        ' the array holds exactly six strings.
        Dim w銀行名() As String = {"3056", "ｷﾀﾋﾔﾏﾁﾖｳﾉｳｷﾖｳ", "北檜山町農協", _
                                    "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, w銀行名)
    End Function
    ''' <summary>
    ''' 今金町農協 follows the same six-string shape as 3056, with its head office 本所 under "001".
    ''' </summary>
    Private Function bankListProc3058(ByVal i支店コード As String) As String
        Dim w銀行名() As String = {"3058", "ｲﾏｶﾞﾈﾁﾖｳﾉｳｷﾖｳ", "今金町農協", _
                                    "001", "ﾎﾝｼﾖ", "本所"}
        ' As in the other routines, the branch code and this table go to bankSub, and its answer
        ' is returned as is.
        Return bankSub(i支店コード, w銀行名)
    End Function
#End Region

End Class
