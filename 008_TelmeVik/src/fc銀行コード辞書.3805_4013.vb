' Supplies branch tables for a set of four-digit institution codes, one private function per
' institution, with each function's name ending in the same code that starts its table. Every
' table is a flat String array laid out as three header elements (institution code, half-width
' katakana reading, written name) followed by one triple per branch (three-digit branch code,
' half-width katakana reading, display name). The length is therefore always 3 + 3n for n
' branches. Each function rebuilds its array on every call and passes it, together with the
' caller's branch code, to bankSub, returning bankSub's result unchanged.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Institution 3805 with five branches, so the array holds 3 + 3×5 = 18 elements. Branch k
    ''' (counting from 0) has its code at index 3 + 3k, its reading at 4 + 3k and its name at 5 +
    ''' 3k. Example: "009" is branch k = 3, so it sits at index 12 and 天王 at 14.
    ''' </summary>
    Private Function bankListProc3805(ByVal i支店コード As String) As String
        ' The array is local and rebuilt on each call, so changing an entry here affects only
        ' later calls, never a table already handed out. Branch codes are kept as three-character
        ' zero-padded text ("001", not "1"), matching how every triple in this file is written.
        Dim 支店コード配列 As String() = New String() { _
            "3805", _
            "ｱｷﾀﾐﾅﾐﾉｳｷﾖｳ", _
            "秋田みなみ農協", _
            "001", _
            "ﾎﾝｼﾖ", _
            "本所", _
            "002", _
            "ｵｶﾞ", _
            "男鹿", _
            "008", _
            "ｷﾀｳﾗ", _
            "北浦", _
            "009", _
            "ﾃﾝﾉｳ", _
            "天王", _
            "010", _
            "ﾜｶﾐ", _
            "若美" _
        }
        ' The incoming code is forwarded as is, with no trimming, padding or check for Nothing or
        ' an empty string. Whatever bankSub returns for a code absent from the table is returned
        ' unchanged.
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3810 with ten branches, 33 elements. The codes are not contiguous (001, 002,
    ''' 011, 017, …), so the position of a triple cannot be computed from the branch code itself.
    ''' For example, "017" is the fourth triple (k = 3), which puts it at index 12 and 秋田県農協ビル at
    ''' index 14.
    ''' </summary>
    Private Function bankListProc3810(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3810", _
            "ｼﾝｱｷﾀﾉｳｷﾖｳ", _
            "新あきた農協", _
            "001", _
            "ﾎﾝﾃﾝ", _
            "本店", _
            "002", _
            "ｷﾀ", _
            "北", _
            "011", _
            "ﾋｶﾞｼ", _
            "東", _
            "017", _
            "ｱｷﾀｹﾝﾉｳｷﾖｳﾋﾞﾙ", _
            "秋田県農協ビル", _
            "018", _
            "ｱｷﾀｸﾐｱｲﾋﾞﾖｳｲﾝ", _
            "秋田組合病院", _
            "021", _
            "ﾆｼ", _
            "西", _
            "023", _
            "ｵｲﾜｹ", _
            "追分", _
            "024", _
            "ﾐﾅﾐ", _
            "南", _
            "025", _
            "ﾕｳﾜ", _
            "雄和", _
            "027", _
            "ｶﾜﾍﾞ", _
            "河辺" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3825 with seventeen branches, 3 + 3×17 = 54 elements, listed in ascending code
    ''' order from 001 to 066. The last triple, "066" with 由利本荘市役所出張所, therefore starts at index 3 +
    ''' 3×16 = 51 and ends at index 53.
    ''' </summary>
    Private Function bankListProc3825(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3825", _
            "ｱｷﾀｼﾝｾｲﾉｳｷﾖｳ", _
            "秋田しんせい農協", _
            "001", _
            "ﾎﾝﾃﾝ", _
            "本店", _
            "008", _
            "ｺﾖｼｵﾄﾓ", _
            "子吉小友", _
            "009", _
            "ﾎﾝｼﾞﾖｳ", _
            "本荘", _
            "011", _
            "ｸﾐｱｲﾋﾞﾖｳｲﾝ", _
            "組合病院", _
            "021", _
            "ｲﾜｷ", _
            "岩城", _
            "023", _
            "ｵｵｳﾁ", _
            "大内", _
            "025", _
            "ｶﾐｶﾜｵｵｳﾁ", _
            "上川大内", _
            "028", _
            "ﾋｶﾞｼﾕﾘ", _
            "東由利", _
            "041", _
            "ﾕﾘ", _
            "由利", _
            "046", _
            "ﾔｼﾏ", _
            "矢島", _
            "047", _
            "ﾁﾖｳｶｲ", _
            "鳥海", _
            "049", _
            "ｼﾞﾈｺﾞ", _
            "笹子", _
            "051", _
            "ﾆｼﾒ", _
            "西目", _
            "052", _
            "ﾆｶﾎ", _
            "仁賀保", _
            "055", _
            "ｺﾉｳﾗ", _
            "金浦", _
            "056", _
            "ｷｻｶﾀ", _
            "象潟", _
            "066", _
            "ﾕﾘﾎﾝｼﾞﾖｳｼﾔｸｼﾖ", _
            "由利本荘市役所出張所" _
            }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3855 has thirty branches, more than any other table in this file, giving 3 +
    ''' 3×30 = 93 elements. The final code "042" is branch k = 29, so it sits at index 90 and 六郷
    ''' occupies the last index, 92.
    ''' </summary>
    Private Function bankListProc3855(ByVal i支店コード As String) As String
        ' When adding a branch here, insert all three strings together in the same order (code,
        ' reading, name). Dropping or adding a single string shifts every later triple by one
        ' position and breaks the 3 + 3n layout.
        Dim 支店コード配列 As String() = New String() { _
            "3855", _
            "ｱｷﾀｵﾊﾞｺﾉｳｷﾖｳ", _
            "秋田おばこ農協", _
            "001", _
            "ﾎﾝﾃﾝ", _
            "本店", _
            "002", _
            "ｵｵﾏｶﾞﾘ", _
            "大曲", _
            "003", _
            "ﾊﾅﾀﾞﾃ", _
            "花館", _
            "005", _
            "ﾖﾂﾔ", _
            "四ツ屋", _
            "006", _
            "ｵｵﾏｶﾞﾘﾐﾅﾐ", _
            "大曲南", _
            "008", _
            "ｾﾝﾎﾞｸｸﾐｱｲﾋﾞﾖｳｲﾝ", _
            "仙北組合病院", _
            "009", _
            "ｳﾁｵﾄﾓ", _
            "内小友", _
            "010", _
            "ｷﾖｳﾜ", _
            "協和", _
            "011", _
            "ﾖﾄﾞｶﾜ", _
            "淀川", _
            "014", _
            "ﾆｼｾﾝﾎﾞｸ", _
            "西仙北", _
            "015", _
            "ﾂﾁｶﾜ", _
            "土川", _
            "017", _
            "ｺﾜｸﾋﾞ", _
            "強首", _
            "018", _
            "ｶﾐｵｶ", _
            "神岡", _
            "020", _
            "ﾅﾝｶﾞｲ", _
            "南外", _
            "022", _
            "ｾﾝﾎﾞｸ", _
            "仙北", _
            "023", _
            "ﾖｺﾎﾞﾘ", _
            "横堀", _
            "024", _
            "ｾﾝﾊﾀ", _
            "千畑", _
            "025", _
            "ﾊﾀﾔ", _
            "畑屋", _
            "026", _
            "ﾅｶｾﾝ", _
            "中仙", _
            "028", _
            "ﾎｳｾｲ", _
            "豊成", _
            "030", _
            "ｵｵﾀ", _
            "太田", _
            "031", _
            "ｶｸﾀﾞﾃ", _
            "角館", _
            "033", _
            "ｶｸﾀﾞﾃｴｷﾏｴ", _
            "角館駅前", _
            "034", _
            "ﾆｼｷ", _
            "西木", _
            "035", _
            "ﾋﾉｷﾅｲ", _
            "桧木内", _
            "036", _
            "ﾀｻﾞﾜｺ", _
            "田沢湖", _
            "037", _
            "ﾀｻﾞﾜｺｴｷﾏｴ", _
            "田沢湖駅前", _
            "039", _
            "ｾﾝﾅﾝ", _
            "仙南", _
            "040", _
            "ｶﾈｻﾞﾜﾆｼﾈ", _
            "金沢西根", _
            "042", _
            "ﾛｸｺﾞｳ", _
            "六郷" _
            }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3878 with eleven branches, 36 elements. Its last code is "101", which is still
    ''' three characters, so codes above 099 fit the same fixed width as the others.
    ''' </summary>
    Private Function bankListProc3878(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3878", _
            "ｱｷﾀﾌﾙｻﾄﾉｳｷﾖｳ", _
            "秋田ふるさと農協", _
            "001", _
            "ﾎﾝﾃﾝ", _
            "本店", _
            "002", _
            "ﾖｺﾃ", _
            "横手", _
            "006", _
            "ﾋﾗｶﾋﾞﾖｳｲﾝ", _
            "平鹿病院出張所", _
            "008", _
            "ｻﾝﾅｲ", _
            "山内", _
            "021", _
            "ｶﾈｻﾞﾜ", _
            "金沢", _
            "042", _
            "ﾋﾗｶ", _
            "平鹿", _
            "061", _
            "ｵﾓﾉｶﾞﾜ", _
            "雄物川", _
            "071", _
            "ﾀｲﾕｳ", _
            "大雄", _
            "081", _
            "ｵｵﾓﾘ", _
            "大森", _
            "092", _
            "ｼﾞﾕｳﾓﾝｼﾞ", _
            "十文字", _
            "101", _
            "ﾏｽﾀﾞ", _
            "増田" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3913 with sixteen branches, 51 elements. Several display names carry a 出張所
    ''' suffix that is absent from the matching reading; for example, "005" pairs ﾔﾏﾀﾞ with 山田出張所.
    ''' The reading and the name are therefore not interchangeable as lookup text.
    ''' </summary>
    Private Function bankListProc3913(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3913", _
            "ｺﾏﾁﾉｳｷﾖｳ", _
            "こまち農協", _
            "001", _
            "ﾎﾝﾃﾝ", _
            "本店", _
            "004", _
            "ﾁﾕｳｵｳｿｳｺﾞｳ", _
            "中央総合", _
            "005", _
            "ﾔﾏﾀﾞ", _
            "山田出張所", _
            "006", _
            "ﾕｻﾞﾜﾐﾅﾐ", _
            "湯沢南", _
            "011", _
            "ｵｶﾞﾁﾁﾕｳｵｳﾋﾞﾖｳｲﾝ", _
            "雄勝中央病院出張所", _
            "013", _
            "ﾕｻﾞﾜ", _
            "湯沢", _
            "014", _
            "ﾋｶﾞｼﾅﾙｾ", _
            "東成瀬", _
            "016", _
            "ｺﾏｶﾞﾀ", _
            "駒形", _
            "018", _
            "ﾄｳﾌﾞｿｳｺﾞｳ", _
            "東部総合", _
            "021", _
            "ﾐﾅｾ", _
            "皆瀬", _
            "023", _
            "ﾅﾝﾌﾞｿｳｺﾞｳ", _
            "南部総合", _
            "025", _
            "ｱｷﾉﾐﾔ", _
            "秋ノ宮出張所", _
            "027", _
            "ﾐﾜ", _
            "三輪", _
            "028", _
            "ｾｲﾌﾞｿｳｺﾞｳ", _
            "西部総合", _
            "029", _
            "ﾀｶｾ", _
            "高瀬", _
            "030", _
            "ｾﾝﾄﾞｳ", _
            "仙道出張所" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3917 with three branches, 12 elements. The last one, "003" with 元西, runs from
    ''' index 9 to 11.
    ''' </summary>
    Private Function bankListProc3917(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3917", _
            "ｳｺﾞﾉｳｷﾖｳ", _
            "うご農協", _
            "001", _
            "ﾎﾝｼﾖ", _
            "本所", _
            "002", _
            "ﾒｲｼﾞ", _
            "明治", _
            "003", _
            "ﾓﾄﾆｼ", _
            "元西" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3929 lists only one branch, "001", so its array has six elements, indices 0 to
    ''' 5.
    ''' </summary>
    Private Function bankListProc3929(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3929", _
            "ｵｵｶﾞﾀﾑﾗﾉｳｷﾖｳ", _
            "大潟村農協", _
            "001", _
            "ﾎﾝｼﾖ", _
            "本所" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3931 with six consecutive branch codes, 001 to 006, 21 elements. Here branch
    ''' "00k" happens to sit at index 3k: for example, "004" is at index 12.
    ''' </summary>
    Private Function bankListProc3931(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3931", _
            "ﾔﾏｶﾞﾀｼﾉｳｷﾖｳ", _
            "山形市農協", _
            "001", _
            "ﾎﾝﾃﾝ", _
            "本店", _
            "002", _
            "ｷﾀﾔﾏｶﾞﾀ", _
            "北山形", _
            "003", _
            "ｺｼﾞﾗｶﾜ", _
            "小白川", _
            "004", _
            "ｼﾓｼﾞﾖｳ", _
            "下条", _
            "005", _
            "ｳﾜﾏﾁ", _
            "上町", _
            "006", _
            "ﾐﾊﾀ", _
            "美畑" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3932 with twenty-seven branches, 84 elements. Codes skip values, e.g. 003 is
    ''' followed by 005, so a code missing from this list, such as "004", matches no triple.
    ''' </summary>
    Private Function bankListProc3932(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3932", _
            "ﾔﾏｶﾞﾀﾉｳｷﾖｳ", _
            "山形農協", _
            "001", _
            "ﾎﾝﾃﾝ", _
            "本店", _
            "002", _
            "ﾀｷﾔﾏ", _
            "滝山", _
            "003", _
            "ﾋｶﾞｼｻﾞﾜ", _
            "東沢", _
            "005", _
            "ﾐﾔｳﾗ", _
            "宮浦", _
            "007", _
            "ｾｲﾌﾞ", _
            "西部", _
            "009", _
            "ﾐﾅﾐｶﾅｲ", _
            "南金井", _
            "010", _
            "ｽｽﾞｶﾜ", _
            "鈴川", _
            "011", _
            "ﾀﾃﾔﾏ", _
            "楯山", _
            "012", _
            "ﾀｶｾ", _
            "高瀬", _
            "013", _
            "ﾁﾄｾ", _
            "千歳", _
            "016", _
            "ﾋｶﾞｼｶﾅｲ", _
            "東金井", _
            "017", _
            "ﾃﾝｼﾞﾝ", _
            "天神", _
            "020", _
            "ﾐﾅﾐﾀﾞﾃ", _
            "南館", _
            "023", _
            "ｱｵﾀ", _
            "青田", _
            "027", _
            "ﾓﾄｻﾜ", _
            "本沢", _
            "030", _
            "ｻｸﾗﾀﾞ", _
            "桜田", _
            "031", _
            "ﾅﾘｻﾜ", _
            "成沢", _
            "032", _
            "ｻﾞｵｳ", _
            "蔵王", _
            "036", _
            "ｶﾐﾉﾔﾏ", _
            "上山", _
            "037", _
            "ﾐﾔｶﾜ", _
            "宮川", _
            "043", _
            "ﾆｼｺﾞｳ", _
            "西郷", _
            "045", _
            "ﾅｶｶﾞﾜ", _
            "中川", _
            "047", _
            "ﾅｶﾞｻｷ", _
            "長崎", _
            "050", _
            "ﾄﾖﾀﾞ", _
            "豊田", _
            "052", _
            "ﾔﾏﾉﾍﾞ", _
            "山辺", _
            "056", _
            "ｻｸﾔｻﾞﾜ", _
            "作谷沢", _
            "057", _
            "ﾅﾉｶﾏﾁﾌﾚｱｲ", _
            "七日町ふれあい" _
            }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3938 with ten branches, 33 elements. Readings in this file write small kana at
    ''' full size and voicing marks as separate half-width characters, as in ﾎﾝｼﾖ for 本所. New
    ''' entries need the same form to match existing text exactly.
    ''' </summary>
    Private Function bankListProc3938(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3938", _
            "ﾃﾝﾄﾞｳｼﾉｳｷﾖｳ", _
            "天童市農協", _
            "001", _
            "ﾎﾝｼﾖ", _
            "本所", _
            "002", _
            "ﾃﾝﾄﾞｳ", _
            "天童", _
            "003", _
            "ﾅﾘﾕｳ", _
            "成生", _
            "004", _
            "ﾃﾗﾂﾞ", _
            "寺津", _
            "005", _
            "ﾂﾔﾏ", _
            "津山", _
            "007", _
            "ﾔﾏｸﾞﾁ", _
            "山口", _
            "008", _
            "ﾀｶﾀﾞﾏ", _
            "高擶", _
            "009", _
            "ﾎｼﾇﾉ", _
            "干布", _
            "010", _
            "ｸﾗｿﾞｳ", _
            "蔵増", _
            "016", _
            "ﾎｸﾌﾞ", _
            "北部" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3943 with twenty branches, 63 elements. The branch code is the only key that is
    ''' unique per row here: a name such as 西根 also appears under another institution (3989, as
    ''' 西根出張所). A branch code only identifies a row together with the institution whose function is
    ''' called.
    ''' </summary>
    Private Function bankListProc3943(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3943", _
            "ｻｶﾞｴﾆｼﾑﾗﾔﾏﾉｳｷﾖｳ", _
            "さがえ西村山農協", _
            "001", _
            "ﾎﾝｼﾖ", _
            "本所", _
            "002", _
            "ｻｶﾞｴ", _
            "寒河江", _
            "003", _
            "ﾅﾝﾌﾞ", _
            "南部", _
            "004", _
            "ﾆｼﾈ", _
            "西根", _
            "005", _
            "ﾆﾂﾀ", _
            "日田出張所", _
            "006", _
            "ｼﾊﾞﾊｼ", _
            "柴橋", _
            "008", _
            "ﾀｶﾏﾂ", _
            "高松", _
            "010", _
            "ｼﾗｲﾜ", _
            "白岩", _
            "011", _
            "ﾀﾞｲｺﾞ", _
            "醍醐", _
            "012", _
            "ﾐｲｽﾞﾐ", _
            "三泉", _
            "021", _
            "ｵｵｴ", _
            "大江", _
            "022", _
            "ﾎﾝｺﾞｳ", _
            "本郷", _
            "031", _
            "ｱｻﾋ", _
            "朝日", _
            "032", _
            "ｵｵﾔ", _
            "大谷", _
            "033", _
            "ﾆｼｲﾓｶﾞﾜ", _
            "西五百川", _
            "041", _
            "ﾆｼｶﾜ", _
            "西川", _
            "051", _
            "ｶﾎｸ", _
            "河北", _
            "052", _
            "ｷﾀﾔﾁ", _
            "北谷地", _
            "053", _
            "ﾆｼｻﾞﾄ", _
            "西里", _
            "054", _
            "ﾐｿﾞﾉﾍﾞ", _
            "溝延" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3960 with five branches, 18 elements. The codes jump from 002 to 006, 012 and
    ''' 019.
    ''' </summary>
    Private Function bankListProc3960(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3960", _
            "ﾐﾁﾉｸﾑﾗﾔﾏﾉｳｷﾖｳ", _
            "みちのく村山農協", _
            "001", _
            "ﾎﾝﾃﾝ", _
            "本店", _
            "002", _
            "ﾀﾃｵｶ", _
            "楯岡", _
            "006", _
            "ﾊﾔﾏ", _
            "葉山", _
            "012", _
            "ｵﾊﾞﾅｻﾞﾜ", _
            "尾花沢", _
            "019", _
            "ｵｵｲｼﾀﾞ", _
            "大石田" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3962 with eight branches, 27 elements. "007" maps to 東根市役所出張所, whose reading
    ''' ﾋｶﾞｼﾈｼﾔｸｼﾖ omits the 出張所 part.
    ''' </summary>
    Private Function bankListProc3962(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3962", _
            "ﾋｶﾞｼﾈｼﾉｳｷﾖｳ", _
            "東根市農協", _
            "001", _
            "ﾎﾝｼﾖ", _
            "本所", _
            "002", _
            "ﾋｶﾞｼﾈ", _
            "東根", _
            "003", _
            "ｵｵﾄﾐ", _
            "大富", _
            "004", _
            "ｵﾀﾞｼﾏ", _
            "小田島", _
            "006", _
            "ﾅｶﾞﾄﾛ", _
            "長瀞", _
            "007", _
            "ﾋｶﾞｼﾈｼﾔｸｼﾖ", _
            "東根市役所出張所", _
            "009", _
            "ｼﾞﾝﾏﾁ", _
            "神町", _
            "010", _
            "ﾄｳｺﾞｳ", _
            "東郷" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3971 has a single branch, "001" 本所, giving six elements.
    ''' </summary>
    Private Function bankListProc3971(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3971", _
            "ｼﾝｼﾞﾖｳｼﾉｳｷﾖｳ", _
            "新庄市農協", _
            "001", _
            "ﾎﾝｼﾖ", _
            "本所" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3973 with five branches, 18 elements. Unlike most tables here, 本店 is not under
    ''' "001": "001" is 萩野 and 本店 is "010", the last triple, at indices 15 to 17. A caller cannot
    ''' assume "001" means the head office.
    ''' </summary>
    Private Function bankListProc3973(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3973", _
            "ｼﾝｼﾞﾖｳﾓｶﾞﾐﾉｳｷﾖｳ", _
            "新庄もがみ農協", _
            "001", _
            "ﾊｷﾞﾉ", _
            "萩野", _
            "002", _
            "ｼﾖｳﾜ", _
            "昭和", _
            "003", _
            "ﾌﾅｶﾞﾀ", _
            "舟形", _
            "006", _
            "ﾓｶﾞﾐ", _
            "最上", _
            "010", _
            "ﾎﾝﾃﾝ", _
            "本店" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3980 with six branches, 21 elements. Again 本店 is the last triple with code
    ''' "007", at index 18, while "001" is 大蔵.
    ''' </summary>
    Private Function bankListProc3980(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3980", _
            "ﾔﾏｶﾞﾀﾓｶﾞﾐﾉｳｷﾖｳ", _
            "山形もがみ農協", _
            "001", _
            "ｵｵｸﾗ", _
            "大蔵", _
            "002", _
            "ﾄｻﾞﾜ", _
            "戸沢", _
            "003", _
            "ﾌﾙｸﾁ", _
            "古口", _
            "005", _
            "ｻｹｶﾜ", _
            "鮭川", _
            "006", _
            "ｵｵﾄﾖ", _
            "大豊", _
            "007", _
            "ﾎﾝﾃﾝ", _
            "本店" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3986 with two branches, 9 elements. There is no "002": the second triple is
    ''' "003" 及位, at index 6.
    ''' </summary>
    Private Function bankListProc3986(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3986", _
            "ﾏﾑﾛｶﾞﾜﾏﾁﾉｳｷﾖｳ", _
            "真室川町農協", _
            "001", _
            "ﾎﾝｼﾖ", _
            "本所", _
            "003", _
            "ﾉｿﾞｷ", _
            "及位" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3987 has only "001" 本所, giving six elements.
    ''' </summary>
    Private Function bankListProc3987(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3987", _
            "ｶﾈﾔﾏﾉｳｷﾖｳ", _
            "金山農協", _
            "001", _
            "ﾎﾝｼﾖ", _
            "本所" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 3989 with sixteen branches, 51 elements. Display names mix kanji and hiragana:
    ''' "018" maps to たかはた and "052" to あやめ. The name column is stored text, not a normalized form.
    ''' </summary>
    Private Function bankListProc3989(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "3989", _
            "ﾔﾏｶﾞﾀｵｷﾀﾏﾉｳｷﾖｳ", _
            "山形おきたま農協", _
            "001", _
            "ﾎﾝﾃﾝ", _
            "本店", _
            "002", _
            "ﾖﾈｻﾞﾜ", _
            "米沢", _
            "009", _
            "ﾖﾈｻﾞﾜｷﾀ", _
            "米沢北出張所", _
            "010", _
            "ﾖﾈｻﾞﾜﾋｶﾞｼ", _
            "米沢東出張所", _
            "018", _
            "ﾀｶﾊﾀ", _
            "たかはた", _
            "022", _
            "ﾜﾀﾞ", _
            "和田出張所", _
            "029", _
            "ｱｶﾕ", _
            "赤湯出張所", _
            "030", _
            "ｵｷｺﾞｳ", _
            "沖郷出張所", _
            "033", _
            "ﾅﾝﾖｳ", _
            "南陽", _
            "041", _
            "ｶﾜﾆｼ", _
            "川西", _
            "050", _
            "ﾅｶﾞｲ", _
            "長井出張所", _
            "052", _
            "ｱﾔﾒ", _
            "あやめ", _
            "059", _
            "ﾆｼﾈ", _
            "西根出張所", _
            "064", _
            "ｼﾗﾀｶ", _
            "白鷹", _
            "069", _
            "ｲｲﾃﾞ", _
            "飯豊", _
            "081", _
            "ｵｸﾞﾆ", _
            "小国" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 4000 with seven branches, 24 elements. The short names 南 and 北 reuse the same
    ''' readings, ﾐﾅﾐ and ﾆｼ-style single words, as those in 3810, so the institution code is needed
    ''' to tell them apart.
    ''' </summary>
    Private Function bankListProc4000(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "4000", _
            "ﾂﾙｵｶｼﾉｳｷﾖｳ", _
            "鶴岡市農協", _
            "001", _
            "ﾎﾝｼﾖ", _
            "本所", _
            "004", _
            "ﾐﾅﾐ", _
            "南", _
            "007", _
            "ｵｵｲｽﾞﾐ", _
            "大泉", _
            "008", _
            "ｷﾀ", _
            "北", _
            "011", _
            "ｶﾐｺﾞｳ", _
            "上郷", _
            "012", _
            "ｵｵﾔﾏ", _
            "大山", _
            "013", _
            "ﾆｼｺﾞｳ", _
            "西郷" _
        }
        Return bankSub(i支店コード, 支店コード配列)
    End Function

    ''' <summary>
    ''' Institution 4013 with nine branches, 30 elements. Most codes after 011 step by ten (031,
    ''' 041, 051, 061, 071), but "025" breaks that pattern, so positions must still be found by
    ''' scanning, not by arithmetic on the code.
    ''' </summary>
    Private Function bankListProc4013(ByVal i支店コード As String) As String
        Dim 支店コード配列 As String() = New String() { _
            "4013", _
            "ｼﾖｳﾅｲﾀｶﾞﾜﾉｳｷﾖｳ", _
            "庄内たがわ農協", _
            "001", _
            "ﾎﾝｼﾖ", _
            "本所", _
            "006", _
            "ﾌｼﾞｼﾏ", _
            "藤島", _
            "011", _
            "ｱﾂﾐ", _
            "温海", _
            "025", _
            "ｼﾝｱﾏﾙﾒ", _
            "新余目", _
            "031", _
            "ﾀﾁｶﾜ", _
            "立川", _
            "041", _
            "ﾐｶﾜ", _
            "三川", _
            "051", _
            "ﾊｸﾞﾛ", _
            "羽黒", _
            "061", _
            "ｸｼﾋﾞｷ", _
            "櫛引", _
            "071", _
            "ｱｻﾋ", _
            "朝日" _
        }
        ' As in every function of this class, the result comes from bankSub and is returned
        ' unchanged.
        Return bankSub(i支店コード, 支店コード配列)
    End Function
End Class
