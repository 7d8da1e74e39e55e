' Provides lookup tables of branches for a set of four-digit bank codes, with one private method
' per bank code. Each method builds a flat string array and passes it, together with the caller's
' branch code, to bankSub, then returns bankSub's result unchanged. The array starts with a
' three-element header: the bank code, a half-width katakana name and a kanji name. Repeating
' triples follow, each holding a three-digit branch code, its katakana name and its kanji name. No
' state is shared, because every call builds its own local array.
Partial Public Class fc銀行コード辞書


  ''' <summary>
  ''' Table for bank 6996 with 14 branches, so the array has 3 + 14 × 3 = 45 elements. Branch k
  ''' (counting from 1) occupies indices 3k to 3k+2. For example, "013" is the sixth branch, so it
  ''' sits at indices 18 to 20. Codes rise in order but have gaps such as 002 and 005, so a branch
  ''' cannot be found from its number by position.
  ''' </summary>
  Private Function bankListProc6996(ByVal i支店コード As String) As String

      ' 銀行名
      Dim bankData() As String = {"6996", "ｷﾖｳﾄﾆﾉｸﾆﾉｳｷﾖｳ", "京都丹の国農協", _
                                  "002", "ｶﾝﾊﾞﾔｼ", "上林", "005", "ｱﾔﾍﾞ", "綾部", _
                                  "007", "ﾄﾖｻﾄ", "豊里", "009", "ｶﾎｸ", "何北", _
                                  "012", "ﾔﾀ", "八田", "013", "ﾎﾝﾃﾝ", "本店", _
                                  "015", "ﾌｸﾁﾔﾏ", "福知山", "019", "ﾐﾜ", "三和", _
                                  "023", "ﾔｸﾉ", "夜久野", "024", "ｵｵｴ", "大江", _
                                  "029", "ｶｻ", "加佐", "032", "ﾏｲﾂﾞﾙﾆｼ", "舞鶴西", _
                                  "037", "ｱｵﾊﾞ", "青葉", "043", "ﾏｲﾂﾞﾙﾋｶﾞｼ", "舞鶴東"}
      ' The branch code is passed through as received; this method does no trimming, padding or
      ' validation of its own.
      Return bankSub(i支店コード, bankData)
  End Function

  ''' <summary>
  ''' Five branches give an array of 18 elements. The first element "7025" must stay equal to the
  ''' number in the method name, and every table below keeps the same rule.
  ''' </summary>
  Private Function bankListProc7025(ByVal i支店コード As String) As String

      ' 銀行名
      Dim bankData() As String = {"7025", "ｷﾀｵｵｻｶﾉｳｷﾖｳ", "北大阪農協", _
                                  "001", "ﾎﾝﾃﾝ", "本店", "002", "ﾐﾅﾐ", "南", _
                                  "006", "ﾋｶﾞｼ", "東", "011", "ﾆｼ", "西", _
                                  "012", "ﾅｶ", "中"}
      ' The array is rebuilt on each call, so editing the literal above is the only change needed
      ' to update this bank.
      Return bankSub(i支店コード, bankData)
  End Function

  ''' <summary>
  ''' 18 branches give 57 elements. Codes run from 001 to 019 with 007 absent, and the entries are
  ''' listed in ascending order.
  ''' </summary>
  Private Function bankListProc7029(ByVal i支店コード As String) As String

      ' 銀行名
      Dim bankData() As String = {"7029", "ﾀｶﾂｷｼﾉｳｷﾖｳ", "高槻市農協", _
                                  "001", "ﾎﾝﾃﾝ", "本店", "002", "ｶｼﾀﾞ", "樫田", _
                                  "003", "ｼﾐｽﾞ", "清水", "004", "ｲﾜﾃ", "磐手", _
                                  "005", "ｱｸﾀｶﾞﾜ", "芥川", "006", "ｺﾞﾘﾖｳ", "五領", _
                                  "008", "ｵｵｶﾝﾑﾘ", "大冠", "009", "ﾆﾖｾﾞ", "如是", _
                                  "010", "ｻﾝｶﾞﾏｷ", "三箇牧", "011", "ﾏｶﾐ", "真上", _
                                  "012", "ｼﾎﾞ", "芝生", "013", "ｶﾗｻｷ", "唐崎", _
                                  "014", "ﾊﾗ", "原", "015", "ｱｸﾀｶﾞﾜﾋｶﾞｼ", "芥川東", _
                                  "016", "ｵｵﾂｶ", "大塚", "017", "ｱﾌﾞﾉ", "阿武野", _
                                  "018", "ﾄﾝﾀﾞ", "富田", "019", "ｼﾏﾓﾄ", "島本"}
      ' Same hand-off to bankSub as for the other banks.
      Return bankSub(i支店コード, bankData)
  End Function

  ''' <summary>
  ''' Five branches (001, 003, 004, 007, 010) give 18 elements. Every triple must stay complete; a
  ''' missing field would shift each later code, katakana and kanji value into the wrong slot.
  ''' </summary>
  Private Function bankListProc7032(ByVal i支店コード As String) As String

      ' 銀行名
      Dim bankData() As String = {"7032", "ｲﾊﾞﾗｷｼﾉｳｷﾖｳ", "茨木市農協", _
                                  "001", "ﾎﾝﾃﾝ", "本店", "003", "ﾁﾕｳｵｳ", "中央", _
                                  "004", "ﾐﾅﾐ", "南", "007", "ﾅｶ", "中", _
                                  "010", "ｷﾀ", "北"}
      ' Same hand-off to bankSub as for the other banks.
      Return bankSub(i支店コード, bankData)
  End Function

  ''' <summary>
  ''' 15 branches give 48 elements. Here "001" is an ordinary branch, and the entry whose kanji name
  ''' reads as the head office uses "100". That entry is placed last, which still keeps the codes in
  ''' ascending order.
  ''' </summary>
  Private Function bankListProc7041(ByVal i支店コード As String) As String

      ' 銀行名
      Dim bankData() As String = {"7041", "ｵｵｻｶﾎｸﾌﾞﾉｳｷﾖｳ", "大阪北部農協", _
                                  "001", "ｶﾔﾉ", "萱野", "002", "ﾐﾉｵ", "箕面", _
                                  "004", "ﾄﾖｶﾜ", "豊川", "006", "ﾄﾖﾉ", "豊能", _
                                  "008", "ﾉｾ", "能勢", "009", "ﾄｳｺﾞｳ", "東郷", _
                                  "013", "ｻｸﾗｲﾀﾞﾆ", "櫻井谷", "014", "ｱｻﾀﾞ", "麻田", _
                                  "016", "ｵｿﾞﾈ", "小曽根", "017", "ｼﾖｳﾅｲ", "庄内", _
                                  "018", "ﾐﾅﾐﾃｼﾏ", "南豊島", "019", "ﾊﾂﾄﾘﾎﾂﾞﾐ", "服部穂積", _
                                  "020", "ﾎｿｶﾜ", "細河", "021", "ｲｹﾀﾞ", "池田", _
                                  "100", "ﾎﾝﾃﾝ", "本店"}
      ' Same hand-off to bankSub as for the other banks.
      Return bankSub(i支店コード, bankData)
  End Function

  ''' <summary>
  ''' 30 branches give 93 elements, making this one of the two largest tables in this class
  ''' alongside 7139. When adding a branch, insert all three strings together and keep the trailing
  ''' " _" on every continued line.
  ''' </summary>
  Private Function bankListProc7087(ByVal i支店コード As String) As String

      ' 銀行名
      Dim bankData() As String = {"7087", "ｵｵｻｶｾﾝｼﾕｳﾉｳｷﾖｳ", "大阪泉州農協", _
                                  "001", "ｶｲﾂﾞｶ", "貝塚", "002", "ﾆｼｶﾂﾗｷﾞ", "西葛城", _
                                  "003", "ｷﾀｺｷﾞ", "北近義", "004", "ﾐﾅﾐｺｷﾞ", "南近義", _
                                  "006", "ｶｲﾂﾞｶﾁﾕｳｵｳ", "貝塚中央", "010", "ｷｼﾏ", "木島", _
                                  "014", "ｸﾏﾄﾘ", "熊取", "015", "ｵｵｸﾎﾞ", "大久保", _
                                  "016", "ｹﾞﾝｼﾛﾏｴ", "原子炉前", "017", "ｷﾀﾅｶ", "北中", _
                                  "018", "ﾐﾅﾄ", "湊", "019", "ｻﾉ", "佐野", _
                                  "020", "ﾆｼ", "西", "024", "ﾋﾈﾉ", "日根野", _
                                  "025", "ﾋﾈﾉｴｷﾏｴ", "日根野駅前", "026", "ﾅｶﾞﾀｷ", "長滝", _
                                  "027", "ｶﾐﾉｺﾞｳ", "上之郷", "028", "ﾐﾅﾐﾅｶ", "南中", _
                                  "029", "ﾀｼﾞﾘ", "田尻", "030", "ﾊｺﾂｸﾘ", "箱作", _
                                  "031", "ﾋｶﾞｼﾄﾂﾄﾘ", "東鳥取", "032", "ﾊﾝﾅﾝ", "阪南", _
                                  "034", "ｼﾝｹﾞ", "新家", "035", "ｼﾝﾀﾞﾁ", "信達", _
                                  "038", "ﾀﾙｲ", "樽井", "041", "ﾀﾅｶﾞﾜ", "多奈川", _
                                  "043", "ﾌｹ", "深日", "044", "ﾀﾝﾉﾜ", "淡輪", _
                                  "045", "ｷﾖｳｼ", "孝子", "100", "ﾎﾝﾃﾝ", "本店"}
      ' Same hand-off to bankSub as for the other banks.
      Return bankSub(i支店コード, bankData)
  End Function

  ''' <summary>
  ''' 25 branches give 78 elements. Codes 001 to 019 are continuous, 020 is absent, and 021 to 026
  ''' follow.
  ''' </summary>
  Private Function bankListProc7092(ByVal i支店コード As String) As String

      ' 銀行名
      Dim bankData() As String = {"7092", "ｲｽﾞﾐﾉﾉｳｷﾖｳ", "いずみの農協", _
                                  "001", "ﾎﾝﾃﾝ", "本店", "002", "ﾁﾕｳｵｳ", "中央", _
                                  "003", "ﾊﾌﾞｺﾞｳ", "土生郷", "004", "ｱﾘﾏｶ", "有真香", _
                                  "005", "ﾋｶﾞｼｶﾂﾗｷﾞ", "東葛城", "006", "ﾔﾏﾀｷ", "山滝", _
                                  "007", "ﾔﾏﾀﾞｲｶﾐ", "山直上", "008", "ﾔｷﾞ", "八木", _
                                  "009", "ﾐﾅﾐｶﾓﾘ", "南掃守", "010", "ｼﾞﾖｳﾎｸ", "城北", _
                                  "011", "ﾔﾏﾀﾞｲｼﾓ", "山直下", "012", "ﾊﾙｷ", "春木", _
                                  "013", "ｲｽﾞﾐｵｵﾂ", "泉大津", "014", "ｱﾅｼ", "穴師", _
                                  "015", "ｶﾐｼﾞﾖｳ", "上條", "016", "ｴﾋﾞｽ", "戎", _
                                  "017", "ﾄﾘｲｼ", "取石", "018", "ﾀｶｲｼ", "高石", _
                                  "019", "ﾀﾀﾞｵｶ", "忠岡", "021", "ｸｽﾞﾉﾊ", "くずのは", _
                                  "022", "ｲｽﾞﾐ", "和泉", "023", "ｷﾀｲｹﾀﾞ", "北池田", _
                                  "024", "ﾐﾅﾐｲｹﾀﾞ", "南池田", "025", "ﾖｺﾔﾏ", "横山", _
                                  "026", "ﾐﾅﾐﾏﾂｵ", "南松尾"}
      ' Same hand-off to bankSub as for the other banks.
      Return bankSub(i支店コード, bankData)
  End Function

  ''' <summary>
  ''' 22 branches numbered 001 to 022 without gaps give 69 elements. For this bank the katakana name
  ''' at "001" differs from the one the other tables use beside "001" or "100".
  ''' </summary>
  Private Function bankListProc7111(ByVal i支店コード As String) As String

      ' 銀行名
      Dim bankData() As String = {"7111", "ｻｶｲｼﾉｳｷﾖｳ", "堺市農協", _
                                  "001", "ﾎﾝｼﾖ", "本所", "002", "ﾁﾕｳｵｳ", "中央", _
                                  "003", "ﾁﾕｳﾌﾞﾐﾅﾐ", "中部南", "004", "ﾓｽﾞ", "百舌鳥", _
                                  "005", "ｺﾞｶｼﾖｳ", "五箇荘", "006", "ﾊﾏﾃﾞﾗ", "浜寺", _
                                  "007", "ﾌｶｲ", "深井", "008", "ﾊﾂﾀｼﾖｳ", "八田荘", _
                                  "009", "ﾋｶﾞｼﾓｽﾞ", "東百舌鳥", "010", "ﾂｸﾉ", "津久野", _
                                  "011", "ｷﾀﾔｼﾓ", "北八下", "012", "ﾐﾅﾐﾔｼﾀ", "南八下", _
                                  "013", "ﾋｷｼﾖｳ", "日置荘", "014", "ｸｾﾞ", "久世", _
                                  "015", "ﾋｶﾞｼﾄｳｷ", "東陶器", "016", "ﾆｼﾄｳｷ", "西陶器", _
                                  "017", "ﾆﾜﾀﾞﾆ", "上神谷", "018", "ﾌｸｲｽﾞﾐ", "福泉", _
                                  "019", "ﾐｷﾀ", "美木多", "020", "ﾄﾐｵｶ", "登美丘", _
                                  "021", "ｶﾅｵｶ", "金岡", "022", "ｵｵﾄﾘ", "鳳"}
      ' Same hand-off to bankSub as for the other banks.
      Return bankSub(i支店コード, bankData)
  End Function

  ''' <summary>
  ''' 30 branches give 93 elements, with the head-office style entry coded "100" at the end, as in
  ''' 7041, 7087, 7156 and 7193.
  ''' </summary>
  Private Function bankListProc7139(ByVal i支店コード As String) As String

      ' 銀行名
      Dim bankData() As String = {"7139", "ｵｵｻｶﾐﾅﾐﾉｳｷﾖｳ", "大阪南農協", _
                                  "001", "ｶﾜﾆｼ", "川西", "002", "ﾄﾝﾀﾞﾊﾞﾔｼ", "富田林", _
                                  "004", "ｷｼ", "喜志", "005", "ｵｵﾄﾓ", "大伴", _
                                  "006", "ﾆｼｺｳﾘ", "錦郡", "007", "ﾄｳｼﾞﾖｳ", "東條", _
                                  "011", "ｱｵﾊﾞ", "青葉", "015", "ｶﾅﾝ", "河南", _
                                  "016", "ｲｼｶﾜ", "石川", "019", "ﾀｲｼ", "太子", _
                                  "020", "ﾌﾙｲﾁ", "古市", "021", "ｺﾏｶﾞﾀﾆ", "駒ケ谷", _
                                  "022", "ﾆｼｳﾗ", "西浦", "023", "ﾀﾝﾋﾟ", "丹比", _
                                  "024", "ﾊﾆﾌ", "埴生", "025", "ﾀｶﾜｼ", "高鷲", _
                                  "026", "ﾋﾗｵ", "平尾", "027", "ｸﾛﾔﾏ", "黒山", _
                                  "028", "ﾀﾝﾅﾝ", "丹南", "030", "ｱｶｻｶ", "赤阪", _
                                  "032", "ｻﾔﾏﾋｶﾞｼ", "狭山東", "033", "ｻﾔﾏﾆｼ", "狭山西", _
                                  "034", "ﾄﾞｳﾐﾖｳｼﾞ", "道明寺", "035", "ﾌｼﾞｲﾃﾞﾗ", "藤井寺", _
                                  "036", "ｶﾜﾁﾅｶﾞﾉ", "河内長野", "037", "ﾁﾖﾀﾞ", "千代田", _
                                  "038", "ﾀｺｳ", "高向", "039", "ﾐﾂｶｲﾁ", "三日市", _
                                  "040", "ｶｶﾞﾀ", "加賀田", "100", "ﾎﾝﾃﾝ", "本店"}
      ' Same hand-off to bankSub as for the other banks.
      Return bankSub(i支店コード, bankData)
  End Function

  ''' <summary>
  ''' 15 branches give 48 elements. The katakana fields here use a plain half-width "-" for a long
  ''' vowel, both in the bank name and in the "003" entry, so text compared against them must use
  ''' the same character.
  ''' </summary>
  Private Function bankListProc7156(ByVal i支店コード As String) As String

      ' 銀行名
      Dim bankData() As String = {"7156", "ｸﾞﾘ-ﾝｵｵｻｶﾉｳｷﾖｳ", "グリーン大阪農協", _
                                  "001", "ｱｶﾀﾞ", "英田", "002", "ﾊﾅｿﾞﾉ", "花園", _
                                  "003", "ﾊﾅｿﾞﾉﾗｸﾞﾋﾞ-", "花園ラグビー", "004", "ﾀﾏｶﾞﾜ", "玉川", _
                                  "006", "ﾀﾃﾂ", "盾津", "007", "ｼﾝｼﾞﾖｳ", "新庄", _
                                  "008", "ｶﾉｳ", "加納", "010", "ﾅﾜﾃ", "縄手", _
                                  "012", "ﾅﾜﾃﾐﾅﾐ", "縄手南", "013", "ﾐﾉｺﾞｳ", "三野郷", _
                                  "016", "ﾀﾏｸｼ", "玉串", "017", "ｸｽﾈ", "楠根", _
                                  "020", "ｵｷﾍﾞ", "意岐部", "021", "ｱﾗﾓﾄ", "荒本", _
                                  "100", "ﾎﾝﾃﾝ", "本店"}
      ' Same hand-off to bankSub as for the other banks.
      Return bankSub(i支店コード, bankData)
  End Function

  ''' <summary>
  ''' 32 branches give 99 elements, the longest array in this class. The kanji field for "027"
  ''' carries a suffix that its katakana field lacks, so the two name fields of a triple need not
  ''' match in length.
  ''' </summary>
  Private Function bankListProc7164(ByVal i支店コード As String) As String

      ' 銀行名
      Dim bankData() As String = {"7164", "ｵｵｻｶﾅｶｶﾜﾁﾉｳｷﾖｳ", "大阪中河内農協", _
                                  "001", "ﾎﾝﾃﾝ", "本店", "002", "ｶﾔﾌﾘ", "萱振", _
                                  "003", "ﾔﾏﾓﾄ", "山本", "005", "ﾔｵｴｷﾏｴ", "八尾駅前", _
                                  "006", "ﾘﾕｳｹﾞ", "龍華", "009", "ﾐﾅﾐﾀｶﾔｽ", "南高安", _
                                  "010", "ﾐﾅﾐﾀｶﾔｽｷﾀ", "南高安北", "013", "ｷﾕｳﾎｳｼﾞ", "久宝寺", _
                                  "015", "ﾀｶﾔｽ", "高安", "017", "ｷﾀﾀｶﾔｽ", "北高安", _
                                  "018", "ｱｹｶﾞﾜ", "曙川", "019", "ﾀｲｼﾖｳ", "大正", _
                                  "021", "ｼｷ", "志紀", "022", "ｶﾀｼﾓ", "堅下", _
                                  "023", "ｶｼﾜﾗ", "柏原", "024", "ｶﾀｶﾞﾐ", "堅上", _
                                  "026", "ｺｸﾌﾞ", "国分", "027", "ﾀﾏﾃ", "玉手出張所", _
                                  "028", "ｴｶﾞ", "恵我", "030", "ﾏﾂﾊﾞﾗ", "松原", _
                                  "031", "ｱﾏﾐ", "天美", "032", "ｱﾏﾐﾐﾅﾐ", "天美南", _
                                  "033", "ﾇﾉｾ", "布忍", "034", "ﾐﾔｹ", "三宅", _
                                  "035", "ｲｼｷﾘ", "石切", "037", "ﾋﾗｵｶ", "枚岡", _
                                  "038", "ｸｻｶ", "孔舎衙", "039", "ｸｻｶｶｲﾂﾞｶ", "日下貝塚", _
                                  "040", "ﾅｶﾞｾ", "ながせ", "041", "ﾐﾄ", "弥刀", _
                                  "043", "ﾅｶﾞｾｴｷﾏｴ", "長瀬駅前", "044", "ｵｵﾊｽ", "大蓮"}
      ' Same hand-off to bankSub as for the other banks.
      Return bankSub(i支店コード, bankData)
  End Function

  ''' <summary>
  ''' Six consecutive branches, 001 to 006, give 21 elements.
  ''' </summary>
  Private Function bankListProc7184(ByVal i支店コード As String) As String

      ' 銀行名
      Dim bankData() As String = {"7184", "ｵｵｻｶﾄｳﾌﾞﾉｳｷﾖｳ", "大阪東部農協", _
                                  "001", "ﾎﾝﾃﾝ", "本店", "002", "ﾅﾝｺﾞｳ", "南郷", _
                                  "003", "ｽﾐﾉﾄﾞｳ", "住道", "004", "ｼｼﾞﾖｳ", "四條", _
                                  "005", "ﾀﾊﾗ", "田原", "006", "ｼｼﾞﾖｳﾅﾜﾃ", "四條畷"}
      ' Same hand-off to bankSub as for the other banks.
      Return bankSub(i支店コード, bankData)
  End Function

  ''' <summary>
  ''' Two branches give 9 elements, the smallest table here. It is still a full header followed by
  ''' whole triples, which is the only shape every method in this class produces.
  ''' </summary>
  Private Function bankListProc7191(ByVal i支店コード As String) As String

      ' 銀行名
      Dim bankData() As String = {"7191", "ｸｶｼﾖｳﾉｳｷﾖｳ", "九個荘農協", _
                                  "001", "ﾎﾝｼﾖ", "本所", "002", "ｶﾐﾀﾞ", "神田"}
      ' Same hand-off to bankSub as for the other banks.
      Return bankSub(i支店コード, bankData)
  End Function

  ''' <summary>
  ''' 26 branches give 81 elements, ending with "100". Codes skip numbers such as 002, 008 and 016,
  ''' and the last regular branch is "034".
  ''' </summary>
  Private Function bankListProc7193(ByVal i支店コード As String) As String

      ' 銀行名
      Dim bankData() As String = {"7193", "ｷﾀｶﾜﾁﾉｳｷﾖｳ", "北河内農協", _
                                  "001", "ﾋﾗｶﾀﾁﾕｳｵｳ", "枚方中央", "003", "ｻﾀﾞ", "蹉蛇", _
                                  "004", "ｶﾜｺﾞｼ", "川越", "005", "ﾔﾏﾀﾞ", "山田", _
                                  "006", "ﾏｷﾉ", "牧野", "007", "ﾋﾗｶﾀｷﾀ", "枚方北", _
                                  "009", "ﾂﾀﾞ", "津田", "010", "ﾋﾑﾛ", "氷室", _
                                  "011", "ｽｶﾞﾊﾗ", "菅原", "012", "ｶﾀﾉﾁﾕｳｵｳ", "交野中央", _
                                  "013", "ｲﾜﾌﾈ", "磐船", "014", "ﾎｼﾀﾞ", "星田", _
                                  "015", "ｶﾀﾉ", "交野", "017", "ｺｳﾘ", "香里", _
                                  "018", "ﾄﾖﾉ", "豊野", "019", "ﾈﾔｶﾞﾜ", "寝屋川", _
                                  "020", "ｶﾄﾞﾏﾁﾕｳｵｳ", "門真中央", "022", "ﾌﾙｶﾜﾊﾞｼｴｷﾏｴ", "古川橋駅前", _
                                  "023", "ｶﾄﾞﾏ", "門真", "024", "ｼﾉﾐﾔ", "四宮", _
                                  "027", "ﾌﾀｼﾏ", "二島", "028", "ｵｵﾜﾀﾞ", "大和田", _
                                  "030", "ﾆﾜｸﾎﾞ", "庭窪", "031", "ｵｵｸﾎﾞ", "大久保", _
                                  "034", "ﾓﾘｸﾞﾁﾔｸﾓ", "守口八雲", "100", "ﾎﾝﾃﾝ", "本店"}
      ' As with every bank above, this method returns whatever bankSub produces for the given
      ' branch code and this array, without changing it.
      Return bankSub(i支店コード, bankData)
  End Function


End Class
