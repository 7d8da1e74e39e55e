' Holds one private lookup function per four-digit institution code, and each of them builds a
' flat String array and passes it, together with the requested branch code, to bankSub, returning
' that call's String result unchanged. Every array is a run of three-field records: record 0
' describes the institution itself (four-digit code, half-width katakana reading, kanji name) and
' each later record describes one branch (three-digit code, reading, name). No fields are shared
' and nothing is cached, so each call builds its array anew and all lookup work is left to
' bankSub.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' The number in the function name matches element 0 of its array. Keep the two in step when
    ''' adding or renaming a table.
    ''' </summary>
    Private Function bankListProc5524(i支店コード As String) As String

        ' Layout is index 3k for the code, 3k+1 for the reading and 3k+2 for the name, with k = 0
        ' the institution. For example, "010" is the sixth branch here, so it sits at index 18,
        ' with ﾄｳﾌﾞ at 19 and 東部 at 20; the array has 12 records, or 36 elements.
        Dim a() As String = {"5524", "ｷﾀｼﾝｼﾕｳﾐﾕｷﾉｳｷﾖｳ", "北信州みゆき農協",
                                "001", "ｱｷﾂ", "秋津出張所",
                                "002", "ｷｼﾞﾏ", "木島出張所",
                                "004", "ｾｲﾌﾞ", "西部",
                                "005", "ﾔﾅｷﾞﾊﾗ", "柳原出張所",
                                "008", "ｵｵﾀ", "太田出張所",
                                "010", "ﾄｳﾌﾞ", "東部",
                                "013", "ﾎｸﾌﾞ", "北部",
                                "014", "ﾁﾕｳﾌﾞ", "中部",
                                "015", "ﾅﾝﾌﾞ", "南部",
                                "018", "ｻｶｴ", "栄出張所",
                                "100", "ﾎﾝｼﾖ", "本所"}

        ' Whatever bankSub returns for an unknown or empty branch code is passed straight back to
        ' the caller; this function adds no handling of its own.
        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' A short table with three branches. Codes are stored as zero-padded three-character strings
    ''' such as "005", not as numbers.
    ''' </summary>
    Private Function bankListProc5541(i支店コード As String) As String

        ' Each line of the initializer is one record. Adding a branch means adding exactly three
        ' strings, or every following field shifts into the wrong slot.
        Dim a() As String = {"5541", "ｷﾀｶﾝﾐﾅﾐﾉｳｷﾖｳ", "北蒲みなみ農協",
                                "001", "ﾎﾝﾃﾝ", "本店",
                                "005", "ﾔｽﾀﾞ", "安田",
                                "006", "ｷﾖｳｶﾞｾ", "京ヶ瀬"}

        Return bankSub(i支店コード, a)

    End Function


    ''' <summary>
    ''' The smallest kind of table: the institution record plus a single branch "001", six elements
    ''' in all.
    ''' </summary>
    Private Function bankListProc5542(i支店コード As String) As String

        Dim a() As String = {"5542", "ｻｻｶﾐﾉｳｷﾖｳ", "ささかみ農協",
                                "001", "ﾎﾝｼﾖ", "本所"}

        ' Same delegation as every other function here. The array is local, so bankSub receives a
        ' freshly built instance on each call.
        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' The institution record is followed by two branches, "001" and "003"; code "002" is simply
    ''' absent rather than present with an empty entry.
    ''' </summary>
    Private Function bankListProc5550(i支店コード As String) As String

        Dim a() As String = {"5550", "ﾄﾖｻｶﾉｳｷﾖｳ", "豊栄農協",
                                "001", "ﾎﾝﾃﾝ", "本店",
                                "003", "ｷｻﾞｷ", "木崎"}

        Return bankSub(i支店コード, a)

    End Function


    ''' <summary>
    ''' Eleven branches, with codes that jump in steps of ten after "010" ("020" through "050").
    ''' Gaps in the numbering carry no special meaning in this array.
    ''' </summary>
    Private Function bankListProc5554(i支店コード As String) As String

        ' Readings use half-width katakana with full-size kana throughout, such as ｲｼﾞﾐﾉ and ｼﾊﾞﾀ.
        ' New entries should follow the same form so they read the same way as the existing ones.
        Dim a() As String = {"5554", "ｷﾀｴﾁｺﾞﾉｳｷﾖｳ", "北越後農協",
                                "001", "ﾎﾝﾃﾝ", "本店",
                                "002", "ｼﾊﾞﾀ", "新発田",
                                "003", "ｲｼﾞﾐﾉ", "五十公野",
                                "006", "ﾏﾂｳﾗ", "松浦",
                                "007", "ｶﾜﾋｶﾞｼ", "川東",
                                "008", "ｽｶﾞﾀﾆ", "菅谷",
                                "010", "ｻｻｷ", "佐々木",
                                "020", "ﾄﾖｳﾗ", "豊浦",
                                "030", "ｾｲﾛｳ", "聖籠",
                                "040", "ｶｼﾞ", "加治",
                                "050", "ｼｳﾝｼﾞ", "紫雲寺"}

        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' Two branches; the second name carries an 出張所 suffix, which is kept as part of the name
    ''' string rather than as a separate field.
    ''' </summary>
    Private Function bankListProc5568(i支店コード As String) As String

        Dim a() As String = {"5568", "ﾀｲﾅｲｼﾉｳｷﾖｳ", "胎内市農協",
                                "001", "ﾎﾝﾃﾝ", "本店",
                                "008", "ｸﾛｶﾜ", "黒川出張所"}

        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' Fourteen branches; after "010" the codes run consecutively from "011" to "021".
    ''' </summary>
    Private Function bankListProc5577(i支店コード As String) As String

        Dim a() As String = {"5577", "ﾆｲｶﾞﾀﾐﾗｲﾉｳｷﾖｳ", "新潟みらい農協",
                                "001", "ﾎﾝﾃﾝ", "本店",
                                "007", "ｼﾛﾈﾐﾅﾐ", "しろね南",
                                "010", "ｼﾛﾈｷﾀ", "しろね北",
                                "011", "ｺﾞｾﾝ", "五泉",
                                "012", "ﾑﾗﾏﾂ", "村松",
                                "013", "ｶﾒﾀﾞ", "亀田",
                                "014", "ﾖｺｺﾞｼ", "横越",
                                "015", "ｱｶﾞ", "阿賀",
                                "016", "ﾐｶﾜ", "三川",
                                "017", "ｻｶｲﾜ", "坂井輪",
                                "018", "ｺﾊﾞﾘ", "小針出張所",
                                "019", "ｳﾁﾉﾏﾁ", "内野町",
                                "020", "ｱｶﾂｶ", "赤塚",
                                "021", "ﾅｶﾉｺﾔ", "中野小屋"}

        Return bankSub(i支店コード, a)

    End Function


    ''' <summary>
    ''' Four branches. The first record after the institution is "001" 本所, where other tables use 本店
    ''' for the same code.
    ''' </summary>
    Private Function bankListProc5585(i支店コード As String) As String

        Dim a() As String = {"5585", "ﾆｲﾂｻﾂｷﾉｳｷﾖｳ", "新津さつき農協",
                                "001", "ﾎﾝｼﾖ", "本所",
                                "004", "ｵｷﾞｶﾜ", "荻川",
                                "006", "ﾆｲﾂ", "新津",
                                "010", "ｺｽﾄﾞﾏﾁ", "小須戸町"}

        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' The largest table in this group after the one for 5768, with 23 branches and 24 records in
    ''' total, so the array holds 72 elements.
    ''' </summary>
    Private Function bankListProc5600(i支店コード As String) As String

        Dim a() As String = {"5600", "ｴﾁｺﾞﾁﾕｳｵｳﾉｳｷﾖｳ", "越後中央農協",
                                "001", "ﾎﾝﾃﾝ", "本店",
                                "002", "ﾏｷ", "巻",
                                "003", "ｶｸﾀﾞ", "角田",
                                "005", "ﾏﾂﾉｵ", "松野尾",
                                "006", "ﾐﾈｵｶ", "峰岡",
                                "008", "ｳﾙｼﾔﾏ", "漆山",
                                "010", "ｲﾜﾑﾛ", "岩室",
                                "011", "ﾜﾉｳ", "和納",
                                "013", "ﾔﾋｺ", "弥彦",
                                "014", "ﾌﾞﾝｽｲ", "分水",
                                "015", "ｸｶﾞﾐ", "国上",
                                "017", "ﾖｼﾀﾞ", "吉田",
                                "018", "ｱｵｳﾂﾞ", "粟生津",
                                "020", "ｸﾛｻｷ", "黒埼",
                                "021", "ﾄﾂﾊﾟﾗ", "鳥原",
                                "023", "ｱｼﾞｶﾀ", "味方",
                                "024", "ｶﾀﾋｶﾞｼ", "潟東",
                                "025", "ﾂｷｶﾞﾀ", "月潟",
                                "026", "ﾅｶﾉｸﾁ", "中之口",
                                "027", "ﾆｼｶﾜ", "西川",
                                "028", "ﾂﾊﾞﾒ", "燕",
                                "029", "ｺｲｹ", "小池",
                                "030", "ｷﾀ", "北"}

        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' Nineteen branches whose codes are widely spaced ("021", "031", "042" …), so the position of
    ''' a record in the array cannot be worked out from its code.
    ''' </summary>
    Private Function bankListProc5631(i支店コード As String) As String

        Dim a() As String = {"5631", "ﾆｲｶﾞﾀﾅﾝｶﾝﾉｳｷﾖｳ", "にいがた南蒲農協",
                                "001", "ﾎﾝﾃﾝ", "本店",
                                "002", "ｻﾝｼﾞﾖｳ", "三条",
                                "003", "ｲｸﾞﾘ", "井栗",
                                "004", "ｵｵｻｷ", "大崎",
                                "006", "ｵｵｼﾞﾏ", "大島",
                                "007", "ﾎﾝｼﾞﾖｳｼﾞ", "本成寺",
                                "021", "ｶﾓ", "加茂",
                                "023", "ﾅﾅﾀﾆ", "七谷",
                                "024", "ｽﾀﾞ", "須田",
                                "031", "ﾀｶﾞﾐ", "田上",
                                "042", "ｼﾀﾀﾞ", "下田",
                                "043", "ﾓﾘﾏﾁ", "森町",
                                "055", "ｲﾁｲ", "いちい",
                                "057", "ｵﾋﾞｵﾘ", "帯織",
                                "062", "ﾐﾂｹﾋｶﾞｼ", "見附東",
                                "071", "ﾐﾂｹﾆｼ", "見附西",
                                "081", "ﾅｶﾉｼﾏ", "中之島",
                                "085", "ﾎｸﾌﾞ", "北部",
                                "086", "ｶﾐﾄﾞｳﾘ", "上通"}

        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' Twenty-one branches, for 66 array elements; "034" is the only name here with the 出張所 suffix.
    ''' </summary>
    Private Function bankListProc5666(i支店コード As String) As String

        Dim a() As String = {"5666", "ｴﾁｺﾞﾅｶﾞｵｶﾉｳｷﾖｳ", "越後ながおか農協",
                                "001", "ﾎﾝﾃﾝ", "本店",
                                "002", "ﾑｲｶｲﾁ", "六日市",
                                "005", "ﾅｶﾞｵｶ", "長岡",
                                "006", "ｽﾖｼ", "栖吉",
                                "007", "ﾔﾏﾓﾄ", "山本",
                                "008", "ﾌｿｷ", "富曽亀",
                                "009", "ｼﾝｸﾞﾐ", "新組",
                                "010", "ｸﾛｼﾞﾖｳ", "黒条",
                                "011", "ｶﾐｶﾜﾆｼ", "上川西",
                                "012", "ｼﾓｶﾜﾆｼ", "下川西",
                                "013", "ﾌｸﾄﾞ", "福戸",
                                "016", "ｻｲﾂﾞ", "才津",
                                "019", "ﾐﾔﾓﾄ", "宮本",
                                "021", "ﾐﾔｳﾁ", "宮内",
                                "023", "ﾋｺﾞｼ", "日越",
                                "034", "ｺｼﾖｳｼﾞ", "古正寺出張所",
                                "050", "ﾔﾏｺｼ", "山古志",
                                "060", "ﾄﾁｵ", "栃尾",
                                "061", "ｼﾓｼｵﾀﾆ", "下塩谷",
                                "063", "ﾋｶﾞｼﾀﾞﾆ", "東谷",
                                "064", "ﾆｺﾞﾛ", "荷頃"}

        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' Eleven branches. Several readings are long compound forms such as ﾎｸﾌﾞﾁﾕｳｵｳ, which are
    ''' stored as a single field, not split.
    ''' </summary>
    Private Function bankListProc5685(i支店コード As String) As String

        Dim a() As String = {"5685", "ｴﾁｺﾞｻﾝﾄｳﾉｳｷﾖｳ", "越後さんとう農協",
                                "001", "ﾎﾝﾃﾝ", "本店",
                                "011", "ﾃﾗﾄﾞﾏﾘ", "寺泊",
                                "012", "ﾃﾗﾄﾞﾏﾘﾆｼ", "寺泊西",
                                "021", "ﾎｸﾌﾞﾁﾕｳｵｳ", "北部中央",
                                "031", "ｲｽﾞﾓｻﾞｷ", "出雲崎",
                                "051", "ﾁﾕｳﾌﾞﾁﾕｳｵｳ", "中部中央",
                                "058", "ﾖｲﾀ", "与板",
                                "059", "ﾐｼﾏ", "三島",
                                "071", "ｺｼｼﾞﾁﾕｳｵｳ", "こしじ中央",
                                "076", "ﾂｶﾔﾏ", "塚山",
                                "077", "ｲﾜﾂｶ", "岩塚"}

        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' Seven branches. Reading ﾅﾝﾌﾞ also appears in the tables for 5524 and 5714, so a reading
    ''' alone does not identify which table it came from; only the function called does.
    ''' </summary>
    Private Function bankListProc5690(i支店コード As String) As String

        Dim a() As String = {"5690", "ｴﾁｺﾞｵﾁﾞﾔﾉｳｷﾖｳ", "越後おぢや農協",
                                "001", "ﾎﾝﾃﾝ", "本店",
                                "003", "ｼﾛｶﾜ", "城川",
                                "004", "ﾁﾀﾞ", "千田",
                                "007", "ﾅﾝﾌﾞ", "南部",
                                "010", "ﾋｶﾞｼｵﾁﾞﾔ", "東小千谷",
                                "011", "ﾖﾂｺ", "四ツ子",
                                "021", "ｶﾀｶｲﾁﾕｳｵｳ", "片貝中央"}

        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' Ten branches, with the codes rising to "050".
    ''' </summary>
    Private Function bankListProc5693(i支店コード As String) As String

        Dim a() As String = {"5693", "ｷﾀｳｵﾇﾏﾉｳｷﾖｳ", "北魚沼農協",
                                "001", "ﾎﾝﾃﾝ", "本店",
                                "002", "ｲﾒｶﾞｻｷ", "伊米ケ崎",
                                "003", "ｺｲﾃﾞﾏﾁ", "小出町",
                                "005", "ﾕﾉﾀﾆ", "湯之谷",
                                "010", "ﾎﾘﾉｳﾁ", "堀之内",
                                "020", "ﾔﾌﾞｶﾐ", "藪神",
                                "025", "ﾋﾛｾ", "広瀬",
                                "030", "ｽﾓﾝ", "守門",
                                "040", "ｲﾘﾋﾛｾ", "入広瀬",
                                "050", "ｶﾜｸﾞﾁ", "川口"}

        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' Six branches; "001" is 本所 and the others start at "011".
    ''' </summary>
    Private Function bankListProc5706(i支店コード As String) As String

        Dim a() As String = {"5706", "ｼｵｻﾞﾜﾉｳｷﾖｳ", "しおざわ農協",
                                "001", "ﾎﾝｼﾖ", "本所",
                                "011", "ｲｼｳﾁ", "石打",
                                "012", "ｼｵｻﾞﾜ", "塩沢",
                                "013", "ﾅｶﾉｼﾏ", "中之島",
                                "014", "ｳｴﾀﾞ", "上田",
                                "015", "ﾕｻﾞﾜ", "湯沢"}

        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' Nine branches with codes "001" to "010", skipping "006". ﾔﾌﾞｶﾐ and ｵｵｻｷ also occur in other
    ''' tables, under different codes.
    ''' </summary>
    Private Function bankListProc5707(i支店コード As String) As String

        Dim a() As String = {"5707", "ｳｵﾇﾏﾐﾅﾐﾉｳｷﾖｳ", "魚沼みなみ農協",
                                "001", "ﾎﾝﾃﾝ", "本店",
                                "002", "ﾑｲｶﾏﾁ", "六日町",
                                "003", "ｲｶｻﾞﾜ", "五十沢",
                                "004", "ｼﾞﾖｳﾅｲ", "城内",
                                "005", "ｵｵﾏｷ", "大巻",
                                "007", "ｳﾗｻ", "浦佐",
                                "008", "ﾔﾌﾞｶﾐ", "藪神",
                                "009", "ｵｵｻｷ", "大崎",
                                "010", "ﾋｶﾞｼ", "東"}

        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' Fifteen branches. Reading ﾖｼﾀﾞ also occurs in the 5600 table with code "017"; here it is
    ''' "007".
    ''' </summary>
    Private Function bankListProc5714(i支店コード As String) As String

        Dim a() As String = {"5714", "ﾄｵｶﾏﾁﾉｳｷﾖｳ", "十日町農協",
                                "001", "ﾎﾝﾃﾝ", "本店",
                                "002", "ｼﾝｻﾞ", "新座",
                                "003", "ｵｵｲﾀﾞ", "大井田",
                                "004", "ﾅｶｼﾞﾖｳ", "中条",
                                "006", "ｹﾞｼﾞﾖｳ", "下条",
                                "007", "ﾖｼﾀﾞ", "吉田",
                                "008", "ﾅﾝﾌﾞ", "南部",
                                "009", "ﾐｽﾞｻﾜ", "水沢",
                                "012", "ｶﾜｼﾞ", "川治",
                                "016", "ﾄｵｶﾏﾁ", "十日町",
                                "021", "ｾﾝｼﾞﾕ", "千手",
                                "023", "ﾀﾁﾊﾞﾅ", "橘",
                                "031", "ﾅｶｻﾄ", "中里",
                                "041", "ﾏﾂﾀﾞｲ", "松代",
                                "051", "ﾏﾂﾉﾔﾏ", "松之山"}

        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' Only the head office record follows the institution, the same shape as the tables for 5542
    ''' and 5815.
    ''' </summary>
    Private Function bankListProc5719(i支店コード As String) As String

        Dim a() As String = {"5719", "ﾂﾅﾝﾏﾁﾉｳｷﾖｳ", "津南町農協",
                                "001", "ﾎﾝﾃﾝ", "本店"}

        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' Twelve branches; ﾎｸﾌﾞﾆｼﾅｶﾄﾞｵﾘ is the longest reading in this group and is stored whole.
    ''' </summary>
    Private Function bankListProc5720(i支店コード As String) As String

        Dim a() As String = {"5720", "ｶｼﾜｻﾞｷﾉｳｷﾖｳ", "柏崎農協",
                                "001", "ﾎﾝﾃﾝ", "本店",
                                "007", "ﾁﾕｳｵｳｶｼﾜｻﾞｷ", "中央柏崎",
                                "013", "ﾅﾝﾌﾞﾀｶﾀﾞ", "南部高田",
                                "014", "ﾄｳﾌﾞﾀｼﾞﾘ", "東部田尻",
                                "016", "ﾎｸﾌﾞﾆｼﾅｶﾄﾞｵﾘ", "北部西中通",
                                "021", "ｷﾀｼﾞﾖｳ", "北条",
                                "030", "ﾀｶﾔﾅｷﾞ", "高柳",
                                "040", "ｵｸﾞﾆ", "小国",
                                "041", "ｶﾐｵｸﾞﾆ", "上小国",
                                "050", "ｶﾘﾜ", "刈羽",
                                "060", "ﾆｼﾔﾏ", "西山"}

        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' Twenty-six branches, the most in this group, giving 27 records and 81 elements. The codes
    ''' run up to "320", so any third digit may be non-zero.
    ''' </summary>
    Private Function bankListProc5768(i支店コード As String) As String

        ' The codes fall in blocks ("0xx", "1xx", "2xx", "3xx"). They remain plain strings in the
        ' flat array, and no grouping is encoded beyond the codes themselves.
        Dim a() As String = {"5768", "ｴﾁｺﾞｼﾞﾖｳｴﾂﾉｳｷﾖｳ", "えちご上越農協",
                                "001", "ﾎﾝﾃﾝ", "本店",
                                "002", "ﾜﾀﾞ", "和田",
                                "003", "ﾁﾕｳｵｳ", "中央",
                                "005", "ｶｽｶﾞ", "春日",
                                "010", "ｱﾘﾀ", "有田",
                                "011", "ﾔﾁﾎﾐﾅﾐｶﾞﾜ", "八千浦南川",
                                "015", "ﾀﾆﾊﾏ", "谷浜",
                                "025", "ﾄﾐｵｶ", "富岡出張所",
                                "027", "ｼﾞﾖｳｴﾂ", "上越",
                                "030", "ｻﾝﾜ", "三和",
                                "035", "ｷﾖｻﾄ", "清里",
                                "040", "ﾏｷ", "牧",
                                "051", "ﾅﾀﾞﾁ", "名立",
                                "101", "ﾔｽﾂﾞｶ", "安塚",
                                "110", "ｳﾗｶﾞﾜﾗ", "浦川原",
                                "120", "ｵｵｼﾏ", "大島",
                                "202", "ﾊﾏﾅｽ", "はまなす",
                                "211", "ｵｵｶﾞﾀ", "大潟",
                                "221", "ｸﾋﾞｷ", "頸城",
                                "231", "ﾖｼｶﾜ", "吉川",
                                "302", "ｱﾗｲ", "新井",
                                "307", "ｲｽﾞﾐ", "泉",
                                "312", "ﾅｶｺﾞｳ", "中郷",
                                "313", "ｲﾀｸﾗ", "板倉",
                                "316", "ｾｷﾔﾏ", "関山",
                                "320", "ﾐﾖｳｺｳｺｳｹﾞﾝ", "妙高高原"}

        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' Eight branches with codes from "001" to "030".
    ''' </summary>
    Private Function bankListProc5797(i支店コード As String) As String

        Dim a() As String = {"5797", "ﾋｽｲﾉｳｷﾖｳ", "ひすい農協",
                                "001", "ﾎﾝﾃﾝ", "本店",
                                "003", "ﾊﾔｶﾜ", "早川",
                                "005", "ﾔﾏﾄｶﾞﾜ", "大和川",
                                "010", "ｲﾄｲｶﾞﾜ", "糸魚川",
                                "013", "ﾋﾒｶﾜ", "姫川",
                                "020", "ﾉｳ", "能生",
                                "025", "ﾉｳﾀﾞﾆ", "能生谷",
                                "030", "ｵｳﾐ", "青海"}

        Return bankSub(i支店コード, a)

    End Function

    ''' <summary>
    ''' Only branch "001" 本所 is listed, so the array holds exactly two records.
    ''' </summary>
    Private Function bankListProc5815(i支店コード As String) As String

        Dim a() As String = {"5815", "ｶﾐﾊﾔｼﾉｳｷﾖｳ", "かみはやし農協",
                                "001", "ﾎﾝｼﾖ", "本所"}

        ' As in every function above, the result is exactly what bankSub returns for this
        ' six-element array.
        Return bankSub(i支店コード, a)

    End Function

End Class
