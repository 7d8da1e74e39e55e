' Supplies branch data for a set of banks through one private function per bank. Each function
' fills a fresh local string array and passes it to bankSub along with the branch code it
' received. It then returns bankSub's result unchanged. Each array holds a three-slot bank header
' followed by one three-slot group per branch, so its upper bound is three times the branch count
' plus two. These functions keep no state between calls, since each array is rebuilt on every
' call. The branch code is forwarded exactly as received, with no trimming or padding here.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
''' <summary>
''' fc銀行コード辞書
''' </summary>
Partial Public Class fc銀行コード辞書


    ''' <summary>
    ''' Looks up one branch of bank 4808 and returns whatever bankSub returns for it. Every
    ''' procedure in this file follows the same layout, so a change to the layout must be made in
    ''' all of them and in bankSub together.
    ''' </summary>
    Private Function bankListProc4808(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(59) As String     '支店格納域

        ' The header takes slots 0 to 2: the bank code as a four-digit string, then the half-width
        ' kana name, then the kanji name. The code here matches the number in the procedure name,
        ' and each procedure keeps that pairing.
        bank支店(0) = "4808" : bank支店(1) = "ｸﾏｶﾞﾔﾉｳｷﾖｳ" : bank支店(2) = "くまがや農協"

        ' Branch entries start at index 3 and come in threes: the code at 3k, the kana at 3k+1 and
        ' the kanji at 3k+2. Here k runs from 1 to 19. Inserting or dropping a single value shifts
        ' every later triple out of step.
        bank支店(3) = "001" : bank支店(4) = "ﾎﾝﾃﾝ" : bank支店(5) = "本店"
        ' The code values skip numbers, with 002, 004 and 005 absent. A triple's position
        ' therefore comes from its order in the list, not from its code. The second branch lands
        ' at 6, 7 and 8 even though its code is 003, and gaps in the codes need no empty
        ' placeholder slots.
        bank支店(6) = "003" : bank支店(7) = "ﾅﾘﾐﾔ" : bank支店(8) = "成宮"
        bank支店(9) = "006" : bank支店(10) = "ｻｸﾗ" : bank支店(11) = "佐久良"
        bank支店(12) = "007" : bank支店(13) = "ｻﾝﾉｳ" : bank支店(14) = "山王"
        bank支店(15) = "008" : bank支店(16) = "ﾀﾏｲ" : bank支店(17) = "玉井"
        ' Each kana string in this file writes small kana as full-size letters, as in the ﾖ of
        ' ﾁﾕｳｼﾞﾖｳ on the next line. New entries should follow the same spelling to stay consistent
        ' with the rest of the tables.
        bank支店(18) = "009" : bank支店(19) = "ｵｵﾊﾀ" : bank支店(20) = "大幡"
        bank支店(21) = "010" : bank支店(22) = "ﾁﾕｳｼﾞﾖｳ" : bank支店(23) = "中条"
        bank支店(24) = "011" : bank支店(25) = "ﾖｼｵｶ" : bank支店(26) = "吉岡"
        bank支店(27) = "012" : bank支店(28) = "ﾐｼﾘ" : bank支店(29) = "三尻"
        bank支店(30) = "013" : bank支店(31) = "ﾅﾗ" : bank支店(32) = "奈良"
        bank支店(33) = "014" : bank支店(34) = "ﾍﾞﾂﾌﾟ" : bank支店(35) = "別府"
        bank支店(36) = "016" : bank支店(37) = "ﾒﾇﾏ" : bank支店(38) = "妻沼"
        bank支店(39) = "017" : bank支店(40) = "ｵﾇﾏ" : bank支店(41) = "男沼"
        bank支店(42) = "018" : bank支店(43) = "ｵｵﾀ" : bank支店(44) = "太田"
        bank支店(45) = "019" : bank支店(46) = "ﾅｶﾞｲ" : bank支店(47) = "長井"
        bank支店(48) = "020" : bank支店(49) = "ﾊﾀ" : bank支店(50) = "秦"
        bank支店(51) = "021" : bank支店(52) = "ｺｳﾅﾝ" : bank支店(53) = "江南"
        bank支店(54) = "023" : bank支店(55) = "ｲﾁﾀﾞ" : bank支店(56) = "市田"
        ' This is the nineteenth and last triple, ending at index 59. That matches the declared
        ' bound, since 3 × 19 + 2 = 59. A twentieth branch would need the bound raised to 62
        ' before its three assignments, or the first of them would throw IndexOutOfRangeException.
        bank支店(57) = "024" : bank支店(58) = "ﾖｼﾐ" : bank支店(59) = "吉見"

        '取得した支店コードの銀行検索処理
        bankListProc4808 = bankSub(i支店コード, bank支店)

    End Function

    ''' <summary>
    ''' Looks up a branch of bank 4820, a table with a single branch.
    ''' </summary>
    Private Function bankListProc4820(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(5) As String     '支店格納域

        ' A single-branch table needs bound 5, which is 3 × 1 + 2, so the array holds six slots.
        ' The header fills three of them and the one branch triple fills the other three.
        bank支店(0) = "4820" : bank支店(1) = "ｻｲﾀﾏｵｶﾍﾞﾉｳｷﾖｳ" : bank支店(2) = "埼玉岡部農協"

        ' The main-office triple has code 001 in every table in this file. Some banks word it ﾎﾝｼﾖ
        ' / 本所 and others ﾎﾝﾃﾝ / 本店, and each table keeps its own bank's wording.
        bank支店(3) = "001" : bank支店(4) = "ﾎﾝｼﾖ" : bank支店(5) = "本所"

        '取得した支店コードの銀行検索処理
        bankListProc4820 = bankSub(i支店コード, bank支店)

    End Function

    ''' <summary>
    ''' Looks up a branch of bank 4821, a table with a single branch. Its layout is the same as
    ''' 4820, but it is a separate table.
    ''' </summary>
    Private Function bankListProc4821(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(5) As String     '支店格納域

        ' Only the header differs from the 4820 table. Its single branch triple is identical, so
        ' each bank's header must carry its own code in slot 0 for the two arrays to be told
        ' apart.
        bank支店(0) = "4821" : bank支店(1) = "ﾊﾝｻﾞﾜﾉｳｷﾖｳ" : bank支店(2) = "榛沢農協"

        ' Adding a second branch here means raising the bound from 5 to 8 and assigning slots 6, 7
        ' and 8. Any slot left unassigned inside the bound stays Nothing when the array reaches
        ' bankSub.
        bank支店(3) = "001" : bank支店(4) = "ﾎﾝｼﾖ" : bank支店(5) = "本所"

        '取得した支店コードの銀行検索処理
        bankListProc4821 = bankSub(i支店コード, bank支店)

    End Function

    ''' <summary>
    ''' Looks up a branch of bank 4823, a table with a single branch.
    ''' </summary>
    Private Function bankListProc4823(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(5) As String     '支店格納域

        ' This is the third single-branch header, with bound 5. Its slot 0 code, 4823, matches the
        ' number in the procedure name, as in every other procedure here.
        bank支店(0) = "4823" : bank支店(1) = "ﾊﾅｿﾞﾉﾉｳｷﾖｳ" : bank支店(2) = "花園農協"

        ' The triple is the same as in the 4820 and 4821 tables, using the ﾎﾝｼﾖ / 本所 wording for
        ' the main office.
        bank支店(3) = "001" : bank支店(4) = "ﾎﾝｼﾖ" : bank支店(5) = "本所"

        '取得した支店コードの銀行検索処理
        bankListProc4823 = bankSub(i支店コード, bank支店)

    End Function

    ''' <summary>
    ''' Looks up a branch of bank 4828. At 30 branches this is the largest table in the file.
    ''' </summary>
    Private Function bankListProc4828(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(92) As String     '支店格納域

        ' Thirty branches give a bound of 92, which is 3 × 30 + 2. The last triple starts at 90,
        ' the slot for branch 30's code, since 3 × 30 = 90.
        bank支店(0) = "4828" : bank支店(1) = "ﾎｸｻｲﾉｳｷﾖｳ" : bank支店(2) = "ほくさい農協"
        bank支店(3) = "001" : bank支店(4) = "ﾎﾝﾃﾝ" : bank支店(5) = "本店"
        ' Several branch names in this table share a town prefix. The kana and kanji repeat that
        ' prefix in full on each line instead of being built from shared parts.
        bank支店(6) = "004" : bank支店(7) = "ｷﾞﾖｳﾀﾞﾆｼ" : bank支店(8) = "行田西"
        bank支店(9) = "007" : bank支店(10) = "ｵｵﾀ" : bank支店(11) = "太田"
        bank支店(12) = "008" : bank支店(13) = "ｷﾞﾖｳﾀﾞｷﾀ" : bank支店(14) = "行田北"
        bank支店(15) = "010" : bank支店(16) = "ｷﾞﾖｳﾀﾞﾁﾕｳﾌﾞ" : bank支店(17) = "行田中部"
        bank支店(18) = "012" : bank支店(19) = "ｷﾞﾖｳﾀﾞﾐﾅﾐ" : bank支店(20) = "行田南"
        bank支店(21) = "015" : bank支店(22) = "ｷﾞﾖｳﾀﾞﾁﾕｳｵｳ" : bank支店(23) = "行田中央"
        bank支店(24) = "016" : bank支店(25) = "ﾐﾅﾐｶﾞﾜﾗ" : bank支店(26) = "南河原"
        bank支店(27) = "017" : bank支店(28) = "ｶﾜｻﾄﾁﾕｳｵｳ" : bank支店(29) = "川里中央"
        bank支店(30) = "021" : bank支店(31) = "ﾊﾆﾕｳﾁﾕｳｵｳ" : bank支店(32) = "羽生中央"
        bank支店(33) = "025" : bank支店(34) = "ﾊﾆﾕｳｷﾀ" : bank支店(35) = "羽生北"
        bank支店(36) = "026" : bank支店(37) = "ﾃｺﾊﾞﾔｼ" : bank支店(38) = "手子林"
        bank支店(39) = "027" : bank支店(40) = "ｽｶｹﾞ" : bank支店(41) = "須影"
        bank支店(42) = "029" : bank支店(43) = "ﾊﾆﾕｳﾋｶﾞｼ" : bank支店(44) = "羽生東"
        bank支店(45) = "030" : bank支店(46) = "ｼﾝｺﾞｳ" : bank支店(47) = "新郷"
        bank支店(48) = "031" : bank支店(49) = "ｶｿﾞﾁﾕｳｵｳ" : bank支店(50) = "加須中央"
        bank支店(51) = "034" : bank支店(52) = "ｶｿﾞﾆｼ" : bank支店(53) = "加須西"
        bank支店(54) = "035" : bank支店(55) = "ｶｿﾞｷﾀ" : bank支店(56) = "加須北"
        bank支店(57) = "037" : bank支店(58) = "ｵｵｸﾜ" : bank支店(59) = "大桑"
        bank支店(60) = "038" : bank支店(61) = "ﾐｽﾞﾌｶ" : bank支店(62) = "水深"
        bank支店(63) = "040" : bank支店(64) = "ｻｲﾀﾏｼﾀﾞﾐ" : bank支店(65) = "埼玉志多見"
        bank支店(66) = "041" : bank支店(67) = "ｷｻｲﾁﾕｳｵｳ" : bank支店(68) = "騎西中央"
        bank支店(69) = "043" : bank支店(70) = "ﾀｶﾞﾔ" : bank支店(71) = "田ケ谷"
        bank支店(72) = "044" : bank支店(73) = "ﾀﾅﾀﾞﾚ" : bank支店(74) = "種足"
        bank支店(75) = "045" : bank支店(76) = "ｺｳｸﾞｷ" : bank支店(77) = "鴻茎"
        bank支店(78) = "047" : bank支店(79) = "ｷﾀｶﾜﾍﾞ" : bank支店(80) = "北川辺"
        ' The codes are listed in ascending order in this table, as in the others. A new branch
        ' therefore belongs after the triple whose code it follows, and every later index moves up
        ' by three.
        bank支店(81) = "048" : bank支店(82) = "ｵｵﾄﾈﾁﾕｳｵｳ" : bank支店(83) = "大利根中央"
        ' The kana for 東 here is ﾋｶﾞｼ, but bank 4893 spells the same kanji ｱｽﾞﾏ. Kana cannot be
        ' derived from the kanji and must be entered for each bank.
        bank支店(84) = "049" : bank支店(85) = "ﾋｶﾞｼ" : bank支店(86) = "東"
        bank支店(87) = "050" : bank支店(88) = "ﾊﾗﾐﾁ" : bank支店(89) = "原道"
        ' This last triple fills slots 90 to 92. That uses the whole declared bound, with no spare
        ' Nothing slots at the end.
        bank支店(90) = "052" : bank支店(91) = "ﾄﾖﾉ" : bank支店(92) = "豊野"

        '取得した支店コードの銀行検索処理
        bankListProc4828 = bankSub(i支店コード, bank支店)

    End Function

    ''' <summary>
    ''' Looks up a branch of bank 4847.
    ''' </summary>
    Private Function bankListProc4847(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(20) As String     '支店格納域

        ' Six branches give a bound of 20, which is 3 × 6 + 2. The branch names here are single
        ' direction words, so the kanji column on some lines is one character long.
        bank支店(0) = "4847" : bank支店(1) = "ｺｼｶﾞﾔｼﾉｳｷﾖｳ" : bank支店(2) = "越谷市農協"
        bank支店(3) = "001" : bank支店(4) = "ﾎﾝﾃﾝ" : bank支店(5) = "本店"
        bank支店(6) = "002" : bank支店(7) = "ﾆｼ" : bank支店(8) = "西"
        bank支店(9) = "004" : bank支店(10) = "ﾁﾕｳｵｳ" : bank支店(11) = "中央"
        bank支店(12) = "005" : bank支店(13) = "ﾐﾅﾐ" : bank支店(14) = "南"
        bank支店(15) = "007" : bank支店(16) = "ﾋｶﾞｼ" : bank支店(17) = "東"
        ' The last code is 009, with 003, 006 and 008 absent. As in the other tables, those gaps
        ' leave no empty triples.
        bank支店(18) = "009" : bank支店(19) = "ｷﾀ" : bank支店(20) = "北"

        '取得した支店コードの銀行検索処理
        bankListProc4847 = bankSub(i支店コード, bank支店)

    End Function

    ''' <summary>
    ''' Looks up a branch of bank 4848.
    ''' </summary>
    Private Function bankListProc4848(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(83) As String     '支店格納域

        ' Twenty-seven branches give a bound of 83, which is 3 × 27 + 2, so the final code 065
        ' sits at 81.
        bank支店(0) = "4848" : bank支店(1) = "ﾅﾝｻｲﾉｳｷﾖｳ" : bank支店(2) = "南彩農協"

        bank支店(3) = "001" : bank支店(4) = "ﾎﾝﾃﾝ" : bank支店(5) = "本店"
        bank支店(6) = "002" : bank支店(7) = "ｶｼﾜｻﾞｷ" : bank支店(8) = "柏崎"
        bank支店(9) = "004" : bank支店(10) = "ﾆｲﾜ" : bank支店(11) = "新和"
        bank支店(12) = "005" : bank支店(13) = "ｶﾜﾄﾞｳﾘ" : bank支店(14) = "川通"
        bank支店(15) = "006" : bank支店(16) = "ｼﾞｵﾝｼﾞ" : bank支店(17) = "慈恩寺"
        bank支店(18) = "007" : bank支店(19) = "ｶﾜｲ" : bank支店(20) = "河合"
        bank支店(21) = "008" : bank支店(22) = "ﾋｶﾞｼｲﾜﾂｷ" : bank支店(23) = "東岩槻"
        bank支店(24) = "009" : bank支店(25) = "ｲﾜﾂｷﾜﾄﾞ" : bank支店(26) = "岩槻和土"
        bank支店(27) = "011" : bank支店(28) = "ｶｽｶﾍﾞ" : bank支店(29) = "春日部"
        bank支店(30) = "012" : bank支店(31) = "ﾄﾖﾊﾙ" : bank支店(32) = "豊春"
        bank支店(33) = "013" : bank支店(34) = "ﾀｹｻﾄ" : bank支店(35) = "武里"
        bank支店(36) = "014" : bank支店(37) = "ｺｳﾏﾂ" : bank支店(38) = "幸松"
        bank支店(39) = "015" : bank支店(40) = "ﾄﾖﾉ" : bank支店(41) = "豊野"
        bank支店(42) = "021" : bank支店(43) = "ｸﾛﾊﾏ" : bank支店(44) = "黒浜"
        bank支店(45) = "022" : bank支店(46) = "ﾊｽﾀﾞ" : bank支店(47) = "蓮田"
        bank支店(48) = "023" : bank支店(49) = "ﾋﾗﾉ" : bank支店(50) = "平野"
        ' The codes jump in blocks here, from 023 to 030, 040, 050 and 061. The triples still
        ' follow one another directly, so index and code value have no arithmetic link.
        bank支店(51) = "030" : bank支店(52) = "ﾐﾔｼﾛ" : bank支店(53) = "宮代"
        bank支店(54) = "040" : bank支店(55) = "ｼﾗｵｶｵｵﾔﾏ" : bank支店(56) = "白岡大山"
        bank支店(57) = "041" : bank支店(58) = "ﾋｶﾂ" : bank支店(59) = "日勝"
        bank支店(60) = "050" : bank支店(61) = "ｸｷｴﾂﾞﾗ" : bank支店(62) = "久喜江面"
        bank支店(63) = "051" : bank支店(64) = "ｵｵﾀ" : bank支店(65) = "太田"
        bank支店(66) = "052" : bank支店(67) = "ｷﾖｸ" : bank支店(68) = "清久"
        bank支店(69) = "061" : bank支店(70) = "ｼﾖｳﾌﾞ" : bank支店(71) = "菖蒲"
        bank支店(72) = "062" : bank支店(73) = "ｻﾝｶﾞ" : bank支店(74) = "三箇"
        bank支店(75) = "063" : bank支店(76) = "ｵﾊﾞﾔｼ" : bank支店(77) = "小林"
        bank支店(78) = "064" : bank支店(79) = "ｶﾔﾏ" : bank支店(80) = "栢間"
        ' The final triple ends exactly at the declared bound of 83.
        bank支店(81) = "065" : bank支店(82) = "ﾃﾗﾀﾞ" : bank支店(83) = "寺田"

        '取得した支店コードの銀行検索処理
        bankListProc4848 = bankSub(i支店コード, bank支店)

    End Function

    ''' <summary>
    ''' Looks up a branch of bank 4859.
    ''' </summary>
    Private Function bankListProc4859(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(41) As String     '支店格納域

        ' Thirteen branches give a bound of 41, which is 3 × 13 + 2.
        bank支店(0) = "4859" : bank支店(1) = "ｻｲﾀﾏﾐｽﾞﾎﾉｳｷﾖｳ" : bank支店(2) = "埼玉みずほ農協"
        bank支店(3) = "001" : bank支店(4) = "ﾎﾝﾃﾝ" : bank支店(5) = "本店"
        bank支店(6) = "003" : bank支店(7) = "ﾀｶﾉ" : bank支店(8) = "高野"
        bank支店(9) = "004" : bank支店(10) = "ｽｷﾞﾄﾋｶﾞｼ" : bank支店(11) = "杉戸東"
        ' The same kanji branch name also appears in the 4929 table. Each table is a separate
        ' local array, so a name shared across banks does not clash. Within one table, each code
        ' appears only once.
        bank支店(12) = "006" : bank支店(13) = "ﾄﾖｵｶ" : bank支店(14) = "豊岡"
        bank支店(15) = "007" : bank支店(16) = "ｽｷﾞﾄﾁﾕｳｵｳ" : bank支店(17) = "杉戸中央"
        bank支店(18) = "008" : bank支店(19) = "ｸﾘﾊｼ" : bank支店(20) = "栗橋"
        bank支店(21) = "011" : bank支店(22) = "ｻｸﾗﾀﾞ" : bank支店(23) = "桜田"
        bank支店(24) = "012" : bank支店(25) = "ﾜｼﾉﾐﾔ" : bank支店(26) = "鷲宮"
        bank支店(27) = "013" : bank支店(28) = "ｻﾂﾃ" : bank支店(29) = "幸手"
        bank支店(30) = "014" : bank支店(31) = "ﾐﾕｷ" : bank支店(32) = "行幸"
        bank支店(33) = "018" : bank支店(34) = "ｻﾂﾃﾋｶﾞｼ" : bank支店(35) = "幸手東"
        bank支店(36) = "019" : bank支店(37) = "ｼﾖｳﾜﾋｶﾞｼ" : bank支店(38) = "庄和東"
        ' The last branch code, 021, is held at index 39, the slot for the thirteenth branch's
        ' code.
        bank支店(39) = "021" : bank支店(40) = "ｼﾖｳﾜﾁﾕｳｵｳ" : bank支店(41) = "庄和中央"

        '取得した支店コードの銀行検索処理
        bankListProc4859 = bankSub(i支店コード, bank支店)

    End Function

    ''' <summary>
    ''' Looks up a branch of bank 4864. Its codes run almost without gaps from 001 to 015; only 012
    ''' is absent.
    ''' </summary>
    Private Function bankListProc4864(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(44) As String     '支店格納域

        ' Fourteen branches give a bound of 44, which is 3 × 14 + 2.
        bank支店(0) = "4864" : bank支店(1) = "ｻｲｶﾂﾉｳｷﾖｳ" : bank支店(2) = "さいかつ農協"
        bank支店(3) = "001" : bank支店(4) = "ﾎﾝﾃﾝ" : bank支店(5) = "本店"
        bank支店(6) = "002" : bank支店(7) = "ﾋｺﾅﾘｷﾀ" : bank支店(8) = "彦成北"
        bank支店(9) = "003" : bank支店(10) = "ﾋｺﾅﾘﾐﾅﾐ" : bank支店(11) = "彦成南"
        bank支店(12) = "004" : bank支店(13) = "ﾐｻﾄ" : bank支店(14) = "三郷"
        bank支店(15) = "005" : bank支店(16) = "ﾜｾﾀﾞ" : bank支店(17) = "早稲田"
        bank支店(18) = "006" : bank支店(19) = "ﾄｳﾜ" : bank支店(20) = "東和"
        bank支店(21) = "007" : bank支店(22) = "ﾄｶﾞｻｷ" : bank支店(23) = "戸ヶ崎"
        bank支店(24) = "008" : bank支店(25) = "ﾔｼｵﾊﾁｼﾞﾖｳ" : bank支店(26) = "八潮八條"
        bank支店(27) = "009" : bank支店(28) = "ｼｵﾄﾞﾒ" : bank支店(29) = "潮止"
        bank支店(30) = "010" : bank支店(31) = "ﾔﾜﾀ" : bank支店(32) = "八幡"
        bank支店(33) = "011" : bank支店(34) = "ﾏﾂﾌﾞｼ" : bank支店(35) = "松伏"
        ' This line follows 011 directly because code 012 has no entry. The triple therefore takes
        ' slots 36 to 38, the twelfth triple, even though its code is 013.
        bank支店(36) = "013" : bank支店(37) = "ﾖｼｶﾜ" : bank支店(38) = "吉川"
        bank支店(39) = "014" : bank支店(40) = "ｱｻﾋ" : bank支店(41) = "旭"
        bank支店(42) = "015" : bank支店(43) = "ﾐﾜﾉｴ" : bank支店(44) = "三輪野江"

        '取得した支店コードの銀行検索処理
        bankListProc4864 = bankSub(i支店コード, bank支店)

    End Function

    ''' <summary>
    ''' Looks up a branch of bank 4874.
    ''' </summary>
    Private Function bankListProc4874(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(50) As String     '支店格納域

        ' Sixteen branches give a bound of 50, which is 3 × 16 + 2.
        bank支店(0) = "4874" : bank支店(1) = "ﾌｶﾔﾉｳｷﾖｳ" : bank支店(2) = "ふかや農協"
        bank支店(3) = "001" : bank支店(4) = "ﾎﾝﾃﾝ" : bank支店(5) = "本店"
        bank支店(6) = "002" : bank支店(7) = "ｱｹﾄ" : bank支店(8) = "明戸"
        bank支店(9) = "003" : bank支店(10) = "ｵｵﾖﾘ" : bank支店(11) = "大寄"
        bank支店(12) = "004" : bank支店(13) = "ﾌｶﾔ" : bank支店(14) = "深谷"
        bank支店(15) = "005" : bank支店(16) = "ﾌｼﾞｻﾜ" : bank支店(17) = "藤沢"
        bank支店(18) = "006" : bank支店(19) = "ﾄﾖｻﾄ" : bank支店(20) = "豊里"
        ' Code 007 is absent, so 008 occupies the seventh triple at 21 to 23.
        bank支店(21) = "008" : bank支店(22) = "ﾔﾂﾓﾄ" : bank支店(23) = "八基"
        bank支店(24) = "009" : bank支店(25) = "ｸｼﾋﾞｷ" : bank支店(26) = "櫛挽"
        bank支店(27) = "010" : bank支店(28) = "ﾊﾀﾗ" : bank支店(29) = "幡羅"
        bank支店(30) = "011" : bank支店(31) = "ﾎﾝｺﾞｳ" : bank支店(32) = "本郷"
        bank支店(33) = "012" : bank支店(34) = "ﾖｳﾄﾞ" : bank支店(35) = "用土"
        bank支店(36) = "014" : bank支店(37) = "ﾖﾘｲｻｸﾗｻﾞﾜ" : bank支店(38) = "寄居桜沢"
        bank支店(39) = "016" : bank支店(40) = "ｼﾞﾖｳﾅﾝ" : bank支店(41) = "城南"
        bank支店(42) = "017" : bank支店(43) = "ｵﾌﾞｽﾏ" : bank支店(44) = "男衾"
        bank支店(45) = "018" : bank支店(46) = "ｶﾜﾓﾄ" : bank支店(47) = "川本"
        bank支店(48) = "019" : bank支店(49) = "ﾀｹｶﾜ" : bank支店(50) = "武川"

        '取得した支店コードの銀行検索処理
        bankListProc4874 = bankSub(i支店コード, bank支店)

    End Function

    ''' <summary>
    ''' Looks up a branch of bank 4876.
    ''' </summary>
    Private Function bankListProc4876(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(53) As String     '支店格納域

        ' Seventeen branches give a bound of 53, which is 3 × 17 + 2. The codes here are sparse,
        ' running from 001 to 035.
        bank支店(0) = "4876" : bank支店(1) = "ｱﾜﾉｳｷﾖｳ" : bank支店(2) = "安房農協"
        bank支店(3) = "001" : bank支店(4) = "ﾎﾝﾃﾝ" : bank支店(5) = "本店"
        bank支店(6) = "002" : bank支店(7) = "ﾎｳｼﾞﾖｳ" : bank支店(8) = "北条"
        bank支店(9) = "005" : bank支店(10) = "ｶﾝﾍﾞ" : bank支店(11) = "神戸"
        bank支店(12) = "008" : bank支店(13) = "ﾄﾖﾌｻ" : bank支店(14) = "豊房"
        bank支店(15) = "009" : bank支店(16) = "ﾀﾃﾉ" : bank支店(17) = "館野"
        bank支店(18) = "011" : bank支店(19) = "ﾄﾐﾔﾏ" : bank支店(20) = "富山"
        bank支店(21) = "013" : bank支店(22) = "ﾐﾖｼ" : bank支店(23) = "三芳"
        bank支店(24) = "016" : bank支店(25) = "ﾄﾐｳﾗ" : bank支店(26) = "富浦"
        bank支店(27) = "018" : bank支店(28) = "ｷﾖﾅﾝ" : bank支店(29) = "鋸南"
        bank支店(30) = "023" : bank支店(31) = "ﾏﾙﾔﾏ" : bank支店(32) = "丸山"
        bank支店(33) = "024" : bank支店(34) = "ｼﾗﾊﾏ" : bank支店(35) = "白浜"
        bank支店(36) = "027" : bank支店(37) = "ﾁｸﾗ" : bank支店(38) = "千倉"
        bank支店(39) = "031" : bank支店(40) = "ﾜﾀﾞ" : bank支店(41) = "和田"
        bank支店(42) = "032" : bank支店(43) = "ｺﾐﾅﾄ" : bank支店(44) = "小湊"
        bank支店(45) = "033" : bank支店(46) = "ｴﾐ" : bank支店(47) = "江見"
        bank支店(48) = "034" : bank支店(49) = "ﾅｶﾞｻ" : bank支店(50) = "長狭"
        ' This final triple fills slots 51 to 53, the full declared bound.
        bank支店(51) = "035" : bank支店(52) = "ｶﾓｶﾞﾜ" : bank支店(53) = "鴨川"

        '取得した支店コードの銀行検索処理
        bankListProc4876 = bankSub(i支店コード, bank支店)

    End Function

    ''' <summary>
    ''' Looks up a branch of bank 4893.
    ''' </summary>
    Private Function bankListProc4893(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(35) As String     '支店格納域

        ' Eleven branches give a bound of 35, which is 3 × 11 + 2. This bank uses the ﾎﾝｼﾖ / 本所
        ' wording on the next line.
        bank支店(0) = "4893" : bank支店(1) = "ｲｽﾐﾉｳｷﾖｳ" : bank支店(2) = "いすみ農協"
        bank支店(3) = "001" : bank支店(4) = "ﾎﾝｼﾖ" : bank支店(5) = "本所"
        bank支店(6) = "002" : bank支店(7) = "ｳｴﾉ" : bank支店(8) = "上野"
        bank支店(9) = "003" : bank支店(10) = "ｶﾂｳﾗ" : bank支店(11) = "勝浦"
        bank支店(12) = "006" : bank支店(13) = "ｵｵﾀｷ" : bank支店(14) = "大多喜"
        bank支店(15) = "008" : bank支店(16) = "ﾆｼﾊﾀ" : bank支店(17) = "西畑"
        bank支店(18) = "012" : bank支店(19) = "ｵｵﾊﾗ" : bank支店(20) = "大原"
        ' ｱｽﾞﾏ is this bank's reading of 東, which differs from the ﾋｶﾞｼ used by 4828 and 4847.
        bank支店(21) = "016" : bank支店(22) = "ｱｽﾞﾏ" : bank支店(23) = "東"
        bank支店(24) = "017" : bank支店(25) = "ｵﾝｼﾞﾕｸ" : bank支店(26) = "御宿"
        bank支店(27) = "020" : bank支店(28) = "ｲｽﾐ" : bank支店(29) = "夷隅"
        bank支店(30) = "022" : bank支店(31) = "ﾐｻｷ" : bank支店(32) = "岬"
        bank支店(33) = "024" : bank支店(34) = "ﾅｶﾈ" : bank支店(35) = "中根"

        '取得した支店コードの銀行検索処理
        bankListProc4893 = bankSub(i支店コード, bank支店)

    End Function

    ''' <summary>
    ''' Looks up a branch of bank 4902.
    ''' </summary>
    Private Function bankListProc4902(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(26) As String     '支店格納域

        ' Eight branches give a bound of 26, which is 3 × 8 + 2.
        bank支店(0) = "4902" : bank支店(1) = "ｷｻﾗﾂﾞｼﾉｳｷﾖｳ" : bank支店(2) = "木更津市農協"
        bank支店(3) = "001" : bank支店(4) = "ﾎﾝﾃﾝ" : bank支店(5) = "本店"
        bank支店(6) = "002" : bank支店(7) = "ｲﾜﾈ" : bank支店(8) = "岩根"
        bank支店(9) = "003" : bank支店(10) = "ﾁﾕｳｵｳ" : bank支店(11) = "中央"
        bank支店(12) = "004" : bank支店(13) = "ｷﾖｶﾜ" : bank支店(14) = "清川"
        bank支店(15) = "005" : bank支店(16) = "ﾏﾌﾈ" : bank支店(17) = "真船"
        bank支店(18) = "010" : bank支店(19) = "ｶﾈﾀﾞ" : bank支店(20) = "金田"
        ' The kana is ｵｵﾀﾞ, while 4808, 4828 and 4848 spell 太田 as ｵｵﾀ. Each bank's own spelling is
        ' kept as it stands.
        bank支店(21) = "011" : bank支店(22) = "ｵｵﾀﾞ" : bank支店(23) = "太田"
        ' The last code is 012, at index 24, the slot for the eighth branch's code.
        bank支店(24) = "012" : bank支店(25) = "ﾌｸﾀ" : bank支店(26) = "富来田"

        '取得した支店コードの銀行検索処理
        bankListProc4902 = bankSub(i支店コード, bank支店)

    End Function

    ''' <summary>
    ''' Looks up a branch of bank 4909.
    ''' </summary>
    Private Function bankListProc4909(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(53) As String     '支店格納域

        ' Seventeen branches give a bound of 53, the same size as the 4876 table, though the two
        ' hold different codes.
        bank支店(0) = "4909" : bank支店(1) = "ｷﾐﾂｼﾉｳｷﾖｳ" : bank支店(2) = "君津市農協"
        bank支店(3) = "001" : bank支店(4) = "ﾎﾝﾃﾝ" : bank支店(5) = "本店"
        bank支店(6) = "002" : bank支店(7) = "ｻﾀﾞﾓﾄ" : bank支店(8) = "貞元"
        bank支店(9) = "003" : bank支店(10) = "ｽﾅﾐ" : bank支店(11) = "周南"
        ' This branch name is not a place name. Its kana follows the file's full-size convention,
        ' written ｼﾔｸｼﾖ with no small ｬ or ｮ.
        bank支店(12) = "006" : bank支店(13) = "ｼﾔｸｼﾖ" : bank支店(14) = "市役所"
        bank支店(15) = "008" : bank支店(16) = "ｽｻｲ" : bank支店(17) = "周西"
        bank支店(18) = "009" : bank支店(19) = "ｵﾋﾞﾂ" : bank支店(20) = "小櫃"
        bank支店(21) = "011" : bank支店(22) = "ｸﾙﾘ" : bank支店(23) = "久留里"
        bank支店(24) = "013" : bank支店(25) = "ｶﾒﾔﾏ" : bank支店(26) = "亀山"
        bank支店(27) = "014" : bank支店(28) = "ｺｲﾄ" : bank支店(29) = "小糸"
        bank支店(30) = "017" : bank支店(31) = "ｾｲﾜ" : bank支店(32) = "清和"
        bank支店(33) = "020" : bank支店(34) = "ﾋﾗｶﾜ" : bank支店(35) = "平川"
        bank支店(36) = "021" : bank支店(37) = "ｿﾃﾞｶﾞｳﾗ" : bank支店(38) = "袖ケ浦"
        bank支店(39) = "026" : bank支店(40) = "ｵｵｻﾜ" : bank支店(41) = "大佐和"
        bank支店(42) = "027" : bank支店(43) = "ﾌﾂﾂ" : bank支店(44) = "富津"
        bank支店(45) = "028" : bank支店(46) = "ｱｵﾎﾘ" : bank支店(47) = "青堀"
        bank支店(48) = "029" : bank支店(49) = "ｱﾏﾊ" : bank支店(50) = "天羽"
        bank支店(51) = "030" : bank支店(52) = "ﾐﾈｶﾞﾐ" : bank支店(53) = "峰上"

        '取得した支店コードの銀行検索処理
        bankListProc4909 = bankSub(i支店コード, bank支店)

    End Function

    ''' <summary>
    ''' Looks up a branch of bank 4916.
    ''' </summary>
    Private Function bankListProc4916(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(32) As String     '支店格納域

        ' Ten branches give a bound of 32, which is 3 × 10 + 2.
        bank支店(0) = "4916" : bank支店(1) = "ﾁﾖｳｾｲﾉｳｷﾖｳ" : bank支店(2) = "長生農協"
        bank支店(3) = "001" : bank支店(4) = "ﾎﾝｼﾖ" : bank支店(5) = "本所"
        bank支店(6) = "002" : bank支店(7) = "ｲﾁﾉﾐﾔ" : bank支店(8) = "一宮"
        bank支店(9) = "004" : bank支店(10) = "ﾑﾂｻﾜ" : bank支店(11) = "睦沢"
        bank支店(12) = "006" : bank支店(13) = "ﾀｶﾈ" : bank支店(14) = "高根"
        bank支店(15) = "009" : bank支店(16) = "ｼﾗｺ" : bank支店(17) = "白子"
        bank支店(18) = "012" : bank支店(19) = "ﾋﾖｼ" : bank支店(20) = "日吉"
        bank支店(21) = "015" : bank支店(22) = "ﾁﾖｳﾅﾝ" : bank支店(23) = "長南"
        bank支店(24) = "019" : bank支店(25) = "ﾎﾝﾉｳ" : bank支店(26) = "本納"
        bank支店(27) = "024" : bank支店(28) = "ﾄｳｺﾞｳ" : bank支店(29) = "東郷"
        bank支店(30) = "025" : bank支店(31) = "ﾓﾊﾞﾗ" : bank支店(32) = "茂原"

        '取得した支店コードの銀行検索処理
        bankListProc4916 = bankSub(i支店コード, bank支店)

    End Function

    ''' <summary>
    ''' Looks up a branch of bank 4929.
    ''' </summary>
    Private Function bankListProc4929(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(89) As String     '支店格納域

        ' Twenty-nine branches give a bound of 89, which is 3 × 29 + 2. The codes run without gaps
        ' from 001 to 028.
        bank支店(0) = "4929" : bank支店(1) = "ｻﾝﾌﾞｸﾞﾝｼﾉｳｷﾖｳ" : bank支店(2) = "山武郡市農協"
        bank支店(3) = "001" : bank支店(4) = "ﾎﾝｼﾖ" : bank支店(5) = "本所"
        bank支店(6) = "002" : bank支店(7) = "ﾄﾖﾅﾘ" : bank支店(8) = "豊成"
        bank支店(9) = "003" : bank支店(10) = "ﾏｻｷ" : bank支店(11) = "正気"
        bank支店(12) = "004" : bank支店(13) = "ﾌｸｵｶ" : bank支店(14) = "福岡"
        bank支店(15) = "005" : bank支店(16) = "ｶﾀｶｲ" : bank支店(17) = "片貝"
        bank支店(18) = "006" : bank支店(19) = "ﾄﾖｳﾐ" : bank支店(20) = "豊海"
        bank支店(21) = "007" : bank支店(22) = "ﾅﾙﾄｳ" : bank支店(23) = "成東"
        bank支店(24) = "008" : bank支店(25) = "ﾋﾕｳｶﾞ" : bank支店(26) = "日向"
        bank支店(27) = "009" : bank支店(28) = "ﾅﾝｺﾞｳ" : bank支店(29) = "南郷"
        bank支店(30) = "010" : bank支店(31) = "ﾐﾄﾞﾘﾐ" : bank支店(32) = "緑海"
        bank支店(33) = "011" : bank支店(34) = "ﾅﾙﾊﾏ" : bank支店(35) = "鳴浜"
        bank支店(36) = "012" : bank支店(37) = "ﾑﾂｵｶ" : bank支店(38) = "睦岡"
        bank支店(39) = "013" : bank支店(40) = "ﾊｽﾇﾏ" : bank支店(41) = "蓮沼"
        bank支店(42) = "014" : bank支店(43) = "ﾏﾂｵ" : bank支店(44) = "松尾"
        bank支店(45) = "015" : bank支店(46) = "ｵｵﾋﾗ" : bank支店(47) = "大平"
        bank支店(48) = "016" : bank支店(49) = "ﾄﾖｵｶ" : bank支店(50) = "豊岡"
        bank支店(51) = "017" : bank支店(52) = "ﾖｺｼﾊﾞ" : bank支店(53) = "横芝"
        bank支店(54) = "018" : bank支店(55) = "ｵｵﾌｻ" : bank支店(56) = "大総"
        bank支店(57) = "019" : bank支店(58) = "ｶﾐｻｶｲ" : bank支店(59) = "上堺"
        bank支店(60) = "020" : bank支店(61) = "ﾌﾀｶﾜ" : bank支店(62) = "二川"
        bank支店(63) = "021" : bank支店(64) = "ﾁﾖﾀﾞ" : bank支店(65) = "千代田"
        bank支店(66) = "022" : bank支店(67) = "ﾄｳｶﾞﾈ" : bank支店(68) = "東金"
        bank支店(69) = "023" : bank支店(70) = "ﾔﾏﾄ" : bank支店(71) = "大和"
        bank支店(72) = "024" : bank支店(73) = "ｵｶﾔﾏ" : bank支店(74) = "丘山"
        bank支店(75) = "025" : bank支店(76) = "ｺｳﾍｲ" : bank支店(77) = "公平"
        bank支店(78) = "026" : bank支店(79) = "ｵｵｱﾐﾔﾏﾍﾞ" : bank支店(80) = "大網山辺"
        bank支店(81) = "027" : bank支店(82) = "ﾐｽﾞﾎ" : bank支店(83) = "瑞穂"
        bank支店(84) = "028" : bank支店(85) = "ﾏｽﾎ" : bank支店(86) = "増穂"
        ' Code 029 is absent, so 030 follows 028 directly and closes the table at slot 89.
        bank支店(87) = "030" : bank支店(88) = "ｼﾗｻﾄ" : bank支店(89) = "白里"

        '取得した支店コードの銀行検索処理
        bankListProc4929 = bankSub(i支店コード, bank支店)

    End Function

    ''' <summary>
    ''' Looks up a branch of bank 4949.
    ''' </summary>
    Private Function bankListProc4949(ByVal i支店コード As String) As String

        'このプロシージャ内でしか使用しない項目の設定
        Dim bank支店(44) As String     '支店格納域

        ' Fourteen branches give a bound of 44, which is 3 × 14 + 2.
        bank支店(0) = "4949" : bank支店(1) = "ｲﾁﾊﾗｼﾉｳｷﾖｳ" : bank支店(2) = "市原市農協"
        bank支店(3) = "001" : bank支店(4) = "ﾎﾝﾃﾝ" : bank支店(5) = "本店"
        bank支店(6) = "003" : bank支店(7) = "ｳﾅｶﾐ" : bank支店(8) = "海上"
        bank支店(9) = "004" : bank支店(10) = "ﾖｳﾛｳ" : bank支店(11) = "養老"
        bank支店(12) = "006" : bank支店(13) = "ﾔﾜﾀ" : bank支店(14) = "八幡"
        bank支店(15) = "009" : bank支店(16) = "ｺﾞｲ" : bank支店(17) = "五井"
        bank支店(18) = "011" : bank支店(19) = "ﾄｳｶｲ" : bank支店(20) = "東海"
        bank支店(21) = "012" : bank支店(22) = "ｼﾄｳ" : bank支店(23) = "市東"
        bank支店(24) = "013" : bank支店(25) = "ｳﾙﾂ" : bank支店(26) = "湿津"
        bank支店(27) = "014" : bank支店(28) = "ﾅﾝｿｳ" : bank支店(29) = "南総"
        bank支店(30) = "018" : bank支店(31) = "ﾄﾀﾞ" : bank支店(32) = "戸田"
        bank支店(33) = "019" : bank支店(34) = "ﾀｶﾀｷ" : bank支店(35) = "高滝"
        bank支店(36) = "021" : bank支店(37) = "ﾂｷｻﾞｷ" : bank支店(38) = "月崎"
        bank支店(39) = "024" : bank支店(40) = "ｱﾈｻｷ" : bank支店(41) = "姉崎"
        ' This final triple ends at the declared bound of 44, the last data line before the lookup
        ' call.
        bank支店(42) = "025" : bank支店(43) = "ｻｸﾗﾀﾞｲ" : bank支店(44) = "桜台"

        '取得した支店コードの銀行検索処理
        bankListProc4949 = bankSub(i支店コード, bank支店)

    End Function

End Class
