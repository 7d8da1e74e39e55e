' Supplies the branch tables for thirteen bank codes, from 7200 to 7362, each as a private
' function that takes a branch code and returns whatever bankSub returns for it. Every function
' fills a new String array in one fixed order: bank code, kana bank name, kanji bank name, then
' one code/kana/kanji triple per branch. It passes that array, together with the branch code
' unchanged, to bankSub. The functions share no fields and never call one another, so each can be
' edited on its own. What ties them together is the array layout and the rule that each array's
' upper bound equals 2 + 3 × its branch count.
Partial Public Class fc銀行コード辞書

#Region "銀行支店リスト"

    ''' <summary>
    ''' Builds the flat code/kana/kanji array for bank 7200 and passes it, with the requested branch
    ''' code, to bankSub. The array is rebuilt on every call, and nothing is cached between calls.
    ''' </summary>
    Private Function bankListProc7200(ByVal i支店コード As String) As String
        ' The upper bound is 2 + 3 × the number of branches. Here 15 branches give 2 + 45 = 47, so
        ' no slot is left unused. Adding a branch means raising this bound by 3. A bound that is
        ' too small throws IndexOutOfRangeException at the new assignment. One that is too large
        ' leaves trailing Nothing entries in the array handed to bankSub.
        Dim branchList(47) As String

        ' count is set once to 2 and never changes afterwards, and every branch slot below is a
        ' fixed offset from it. A wider header would shift all branch slots by changing this
        ' single value, but the array bound would have to grow to match.
        Dim count As Integer

        ' Slot 0 holds the same bank code that names this method, ahead of the bank's two name
        ' forms in slots 1 and 2.
        branchList(0) = "7200"
        ' The kana names use full-size ﾖ and ﾕ where small kana would be read (ｷﾖｳ, ｼﾞﾖｳ). Any
        ' kana compared with these entries must follow the same spelling.
        branchList(1) = "ｵｵｻｶｼﾉｳｷﾖｳ"
        ' The kanji bank name is the last header slot, so the first branch code lands directly
        ' after it at slot 3.
        branchList(2) = "大阪市農協"
        ' count is the width of the header in slots 0–2 (bank code, kana name, kanji name).
        ' Counting branches from 0, branch n puts its code at count + 3n + 1, its kana name at + 2
        ' and its kanji name at + 3. For example, the third branch "003" lands at 2 + 6 + 1 = 9.
        count = 2
        ' Branch codes are zero-padded three-character strings, so "001" and "1" are different
        ' values in this array.
        branchList(count + 1) = "001"
        ' The array has no separators. Only a slot's position within its triple marks it as a
        ' code, a kana name or a kanji name, so one missed or extra assignment would shift every
        ' later entry into the wrong role.
        branchList(count + 2) = "ﾎﾝﾃﾝ"
        branchList(count + 3) = "本店"
        branchList(count + 4) = "002"
        branchList(count + 5) = "ｼﾞﾖｳﾄｳ"
        branchList(count + 6) = "城東"
        branchList(count + 7) = "003"
        branchList(count + 8) = "ﾀﾂﾐ"
        branchList(count + 9) = "巽"
        ' Codes are not contiguous (004 and 009 are absent), so a branch's slot cannot be computed
        ' from its code. Each code appears once, and the list runs in ascending code order.
        branchList(count + 10) = "005"
        branchList(count + 11) = "ﾀﾂﾐﾐﾅﾐ"
        branchList(count + 12) = "巽南"
        branchList(count + 13) = "006"
        ' The pair ｶﾐ/加美 also appears under 7249 with code 051. A branch name alone does not
        ' identify a bank; only the bank code together with the branch code does.
        branchList(count + 14) = "ｶﾐ"
        branchList(count + 15) = "加美"
        ' 巽 (003) and 巽南 (005), like 加美 (006) and 加美南 (007), are separate branches with their own
        ' codes. A prefix match on the base name therefore finds both.
        branchList(count + 16) = "007"
        branchList(count + 17) = "ｶﾐﾐﾅﾐ"
        branchList(count + 18) = "加美南"
        branchList(count + 19) = "008"
        branchList(count + 20) = "ﾋﾗﾉ"
        branchList(count + 21) = "平野"
        ' Zero padding makes string order and numeric order agree here: "010" sorts after "008"
        ' either way, which would not hold for "10" against "8" as strings.
        branchList(count + 22) = "010"
        branchList(count + 23) = "ｳﾘﾜﾘ"
        branchList(count + 24) = "瓜破"
        branchList(count + 25) = "011"
        branchList(count + 26) = "ﾋｶﾞｼｽﾐﾖｼ"
        branchList(count + 27) = "東住吉"
        branchList(count + 28) = "013"
        branchList(count + 29) = "ｽﾐﾖｼ"
        branchList(count + 30) = "住吉"
        branchList(count + 31) = "015"
        branchList(count + 32) = "ｽﾐﾉｴ"
        branchList(count + 33) = "住之江"
        branchList(count + 34) = "016"
        branchList(count + 35) = "ﾅｶﾞﾖｼ"
        branchList(count + 36) = "長吉"
        branchList(count + 37) = "017"
        branchList(count + 38) = "ﾛｸﾀﾝ"
        branchList(count + 39) = "六反"
        branchList(count + 40) = "018"
        branchList(count + 41) = "ﾏﾂﾀ"
        branchList(count + 42) = "茨田"
        ' The last triple, code 020, fills slots 45, 46 and 47, and 47 is the declared bound. A
        ' branch appended after it needs the bound raised first.
        branchList(count + 43) = "020"
        branchList(count + 44) = "ﾋｶﾞｼﾖﾄﾞｶﾞﾜ"
        branchList(count + 45) = "東淀川"

        ' The requested code is passed along as received. Matching it against the list, and
        ' whatever happens when nothing matches, is left to bankSub.
        Return bankSub(i支店コード, branchList)

    End Function

    ''' <summary>
    ''' Same layout as bankListProc7200, for bank 7213.
    ''' </summary>
    Private Function bankListProc7213(ByVal i支店コード As String) As String
        ' 66 branches: 2 + 3 × 66 = 200.
        Dim branchList(200) As String

        ' Each list sets its own local count to 2. Nothing carries over from bankListProc7200 or
        ' any other list.
        Dim count As Integer

        ' Slot 0 must agree with the 7213 in this function's name. Otherwise this bank's branches
        ' would reach bankSub under a different bank code.
        branchList(0) = "7213"
        branchList(1) = "ﾋﾖｳｺﾞﾛﾂｺｳﾉｳｷﾖｳ"
        branchList(2) = "兵庫六甲農協"
        count = 2
        ' Codes run 001 to 010 without gaps, then skip 011 and 012 before 013.
        branchList(count + 1) = "001"
        branchList(count + 2) = "ﾀﾙﾐ"
        branchList(count + 3) = "垂水"
        branchList(count + 4) = "002"
        branchList(count + 5) = "ｲｶﾜ"
        branchList(count + 6) = "伊川"
        branchList(count + 7) = "003"
        branchList(count + 8) = "ﾊｾﾀﾆ"
        branchList(count + 9) = "櫨谷"
        branchList(count + 10) = "004"
        branchList(count + 11) = "ｵｼﾍﾞ"
        branchList(count + 12) = "押部"
        branchList(count + 13) = "005"
        branchList(count + 14) = "ｶﾝﾃﾞ"
        branchList(count + 15) = "神出"
        branchList(count + 16) = "006"
        branchList(count + 17) = "ﾋﾗﾉ"
        branchList(count + 18) = "平野"
        branchList(count + 19) = "007"
        branchList(count + 20) = "ﾀﾏﾂ"
        branchList(count + 21) = "玉津"
        branchList(count + 22) = "008"
        branchList(count + 23) = "ｲﾜｵｶ"
        branchList(count + 24) = "岩岡"
        branchList(count + 25) = "009"
        branchList(count + 26) = "ｽﾏ"
        branchList(count + 27) = "須磨"
        ' Code 010 is the tenth branch (n = 9), so its code sits at 2 + 27 + 1 = 30, matching
        ' count + 28.
        branchList(count + 28) = "010"
        ' Some kanji names carry an 出張所 suffix that the kana form lacks. The two name forms are
        ' therefore not interchangeable for matching, and one cannot be derived from the other.
        branchList(count + 29) = "ｾｲｼﾝﾌﾞﾝｶｾﾝﾀ-"
        ' The preceding kana ends in a hyphen-minus "-" rather than the katakana long-vowel mark
        ' ｰ. An exact string comparison against it needs that same character.
        branchList(count + 30) = "西神文化センター出張所"
        branchList(count + 31) = "013"
        branchList(count + 32) = "ﾀﾙﾐｴｷﾏｴ"
        branchList(count + 33) = "垂水駅前出張所"
        ' From 013 the codes jump to 017; 014 to 016 do not appear for this bank.
        branchList(count + 34) = "017"
        branchList(count + 35) = "ﾔﾏﾀﾞ"
        branchList(count + 36) = "山田"
        branchList(count + 37) = "018"
        branchList(count + 38) = "ｵﾌﾞ"
        branchList(count + 39) = "小部"
        branchList(count + 40) = "019"
        branchList(count + 41) = "ﾆｼｽｽﾞﾗﾝﾀﾞｲ"
        branchList(count + 42) = "西鈴蘭台出張所"
        branchList(count + 43) = "020"
        branchList(count + 44) = "ﾀﾆｶﾞﾐ"
        branchList(count + 45) = "谷上"
        branchList(count + 46) = "021"
        branchList(count + 47) = "ｱﾘﾉ"
        branchList(count + 48) = "有野"
        branchList(count + 49) = "022"
        branchList(count + 50) = "ｶﾗﾄ"
        branchList(count + 51) = "唐櫃出張所"
        branchList(count + 52) = "024"
        branchList(count + 53) = "ﾄﾞｳｼﾞﾖｳ"
        branchList(count + 54) = "道場"
        branchList(count + 55) = "025"
        branchList(count + 56) = "ﾊﾀ"
        branchList(count + 57) = "八多"
        branchList(count + 58) = "026"
        branchList(count + 59) = "ｵｵｿﾞｳ"
        branchList(count + 60) = "大沢"
        branchList(count + 61) = "027"
        branchList(count + 62) = "ﾎｸｼﾝﾅｶﾞｵ"
        branchList(count + 63) = "北神長尾"
        branchList(count + 64) = "028"
        branchList(count + 65) = "ｵｳｺﾞ"
        branchList(count + 66) = "淡河"
        branchList(count + 67) = "029"
        branchList(count + 68) = "ｶﾐｵｳｺﾞ"
        branchList(count + 69) = "上淡河"
        ' The prefixes 宝塚 and ﾀｶﾗﾂﾞｶ are shared by 034, 035, 037, 038 and 039. A prefix or
        ' substring search on either form returns several branches of this bank.
        branchList(count + 70) = "034"
        branchList(count + 71) = "ﾀｶﾗﾂﾞｶﾅｶﾞｵ"
        branchList(count + 72) = "宝塚長尾"
        branchList(count + 73) = "035"
        branchList(count + 74) = "ﾀｶﾗﾂﾞｶ"
        branchList(count + 75) = "宝塚"
        branchList(count + 76) = "037"
        branchList(count + 77) = "ﾀｶﾗﾂﾞｶﾆｼ"
        branchList(count + 78) = "宝塚西"
        branchList(count + 79) = "038"
        branchList(count + 80) = "ﾀｶﾗﾂﾞｶﾆｼﾀﾆ"
        branchList(count + 81) = "宝塚西谷"
        branchList(count + 82) = "039"
        branchList(count + 83) = "ﾀｶﾗﾂﾞｶｱｸﾗ"
        branchList(count + 84) = "宝塚安倉"
        branchList(count + 85) = "043"
        ' 西宮 (043) and 西宮中央 (045) differ only by a suffix, with 044 夙川 between them. Name order
        ' and code order do not coincide.
        branchList(count + 86) = "ﾆｼﾉﾐﾔ"
        branchList(count + 87) = "西宮"
        branchList(count + 88) = "044"
        branchList(count + 89) = "ｼﾕｸｶﾞﾜ"
        branchList(count + 90) = "夙川"
        branchList(count + 91) = "045"
        branchList(count + 92) = "ﾆｼﾉﾐﾔﾁﾕｳｵｳ"
        branchList(count + 93) = "西宮中央"
        branchList(count + 94) = "046"
        branchList(count + 95) = "ｶﾜﾗｷﾞ"
        branchList(count + 96) = "瓦木"
        branchList(count + 97) = "047"
        branchList(count + 98) = "ｺｳﾄｳ"
        branchList(count + 99) = "甲東"
        branchList(count + 100) = "048"
        ' 名塩 (048) and 名塩駅前出張所 (050) are likewise separate codes that share a prefix.
        branchList(count + 101) = "ﾅｼﾞｵ"
        branchList(count + 102) = "名塩"
        branchList(count + 103) = "049"
        branchList(count + 104) = "ﾅﾏｾﾞ"
        branchList(count + 105) = "生瀬出張所"
        branchList(count + 106) = "050"
        branchList(count + 107) = "ﾅｼﾞｵｴｷﾏｴ"
        branchList(count + 108) = "名塩駅前出張所"
        branchList(count + 109) = "051"
        branchList(count + 110) = "ﾔﾏｸﾞﾁ"
        branchList(count + 111) = "山口"
        branchList(count + 112) = "052"
        branchList(count + 113) = "ﾌﾅｻｶ"
        branchList(count + 114) = "船坂出張所"
        branchList(count + 115) = "053"
        branchList(count + 116) = "ｼﾓﾔﾏｸﾞﾁ"
        branchList(count + 117) = "下山口"
        ' 057 follows 053, so 054 to 056 are unused.
        branchList(count + 118) = "057"
        branchList(count + 119) = "ｻﾝﾀﾞ"
        branchList(count + 120) = "三田"
        branchList(count + 121) = "058"
        branchList(count + 122) = "ﾐﾜ"
        branchList(count + 123) = "三輪"
        branchList(count + 124) = "059"
        branchList(count + 125) = "ｼﾃﾞﾊﾗ"
        branchList(count + 126) = "志手原出張所"
        branchList(count + 127) = "060"
        branchList(count + 128) = "ｱｲ"
        branchList(count + 129) = "藍"
        ' Code 061 is absent: 060 is followed directly by 062.
        branchList(count + 130) = "062"
        branchList(count + 131) = "ﾎﾝｼﾞﾖｳ"
        branchList(count + 132) = "本庄"
        branchList(count + 133) = "063"
        branchList(count + 134) = "ﾋﾛﾉ"
        branchList(count + 135) = "広野"
        branchList(count + 136) = "064"
        branchList(count + 137) = "ﾀｶﾋﾗ"
        branchList(count + 138) = "高平"
        branchList(count + 139) = "065"
        branchList(count + 140) = "ｺｶﾞｷ"
        branchList(count + 141) = "小柿出張所"
        ' 065 is followed by 070, leaving 066 to 069 absent.
        branchList(count + 142) = "070"
        branchList(count + 143) = "ｶﾜﾆｼ"
        branchList(count + 144) = "川西"
        branchList(count + 145) = "071"
        branchList(count + 146) = "ﾀﾀﾞ"
        branchList(count + 147) = "多田"
        branchList(count + 148) = "072"
        branchList(count + 149) = "ﾋｶﾞｼﾀﾆ"
        branchList(count + 150) = "東谷"
        ' 078 follows 072; the codes 073 to 077 are not in this list.
        branchList(count + 151) = "078"
        branchList(count + 152) = "ｱﾏｶﾞｻｷ"
        branchList(count + 153) = "尼崎"
        branchList(count + 154) = "079"
        branchList(count + 155) = "ﾀﾁﾊﾞﾅ"
        branchList(count + 156) = "立花出張所"
        branchList(count + 157) = "080"
        branchList(count + 158) = "ﾑｺ"
        branchList(count + 159) = "武庫"
        branchList(count + 160) = "081"
        branchList(count + 161) = "ﾂｶｸﾞﾁ"
        branchList(count + 162) = "塚口"
        branchList(count + 163) = "082"
        branchList(count + 164) = "ｵｵｼﾖｳ"
        branchList(count + 165) = "大庄"
        branchList(count + 166) = "083"
        branchList(count + 167) = "ｵﾀﾞ"
        branchList(count + 168) = "小田"
        branchList(count + 169) = "084"
        branchList(count + 170) = "ｿﾉﾀﾞ"
        branchList(count + 171) = "園田"
        branchList(count + 172) = "085"
        ' ｿﾉﾀﾞ (084) and ｿﾉﾀﾞｴｷ (085) share a prefix. The kanji for 085, 園田駅, carries neither a
        ' 出張所 nor a 前 suffix, so suffixes cannot be predicted from the kana.
        branchList(count + 173) = "ｿﾉﾀﾞｴｷ"
        branchList(count + 174) = "園田駅"
        branchList(count + 175) = "089"
        ' 089 follows 085, leaving 086 to 088 unused. ｺﾔｲｹ (089) and ｺﾔﾉｻﾄ (092) begin alike but
        ' are distinct branches.
        branchList(count + 176) = "ｺﾔｲｹ"
        branchList(count + 177) = "昆陽池"
        branchList(count + 178) = "090"
        branchList(count + 179) = "ｲﾀﾐ"
        branchList(count + 180) = "伊丹"
        branchList(count + 181) = "091"
        branchList(count + 182) = "ｶﾐﾂ"
        branchList(count + 183) = "神津"
        branchList(count + 184) = "092"
        branchList(count + 185) = "ｺﾔﾉｻﾄ"
        branchList(count + 186) = "昆陽の里"
        branchList(count + 187) = "093"
        branchList(count + 188) = "ﾃﾝｼﾞﾝｶﾞﾜ"
        branchList(count + 189) = "天神川"
        ' 096 follows 093, so 094 and 095 are absent.
        branchList(count + 190) = "096"
        branchList(count + 191) = "ｲﾅｶﾞﾜ"
        branchList(count + 192) = "猪名川"
        branchList(count + 193) = "097"
        branchList(count + 194) = "ﾑﾂｾ"
        branchList(count + 195) = "六瀬"
        ' The head office here is 900 and comes last only because the list is in code order. The
        ' head-office code differs from bank to bank (001, 010, 090, 100, 500 and 011 all occur in
        ' these lists), so no fixed value can be assumed.
        branchList(count + 196) = "900"
        branchList(count + 197) = "ﾎﾝﾃﾝ"
        ' The 900 triple fills slots 198, 199 and 200, and 200 is the declared bound. With 66
        ' triples, the last always ends at 2 + 3 × 66.
        branchList(count + 198) = "本店"

        ' i支店コード reaches bankSub untouched. No padding, trimming or length check happens in this
        ' function.
        Return bankSub(i支店コード, branchList)

    End Function

    ''' <summary>
    ''' Same layout as bankListProc7200, for bank 7239.
    ''' </summary>
    Private Function bankListProc7239(ByVal i支店コード As String) As String
        ' 6 branches: 2 + 3 × 6 = 20.
        Dim branchList(20) As String

        Dim count As Integer

        branchList(0) = "7239"
        branchList(1) = "ｱｶｼﾉｳｷﾖｳ"
        ' The kanji bank name uses hiragana (あかし), while slot 1 still holds the half-width
        ' katakana reading.
        branchList(2) = "あかし農協"
        count = 2
        branchList(count + 1) = "001"
        branchList(count + 2) = "ｵｵｸﾎﾞ"
        branchList(count + 3) = "大久保"
        branchList(count + 4) = "002"
        branchList(count + 5) = "ｴｲｶﾞｼﾏ"
        branchList(count + 6) = "江井ケ島"
        branchList(count + 7) = "003"
        branchList(count + 8) = "ｵｵｸﾎﾞｷﾀ"
        branchList(count + 9) = "大久保北"
        branchList(count + 10) = "004"
        branchList(count + 11) = "ﾆｼｱｶｼ"
        branchList(count + 12) = "西明石"
        branchList(count + 13) = "005"
        branchList(count + 14) = "ｱｶｼﾋｶﾞｼ"
        branchList(count + 15) = "明石東"
        ' The head office is 010 and closes the list. Codes 006 to 009 are unused, so the head
        ' office is not simply one past the last branch.
        branchList(count + 16) = "010"
        branchList(count + 17) = "ﾎﾝﾃﾝ"
        ' Slot 20 equals the declared bound: 2 + 3 × 6.
        branchList(count + 18) = "本店"

        Return bankSub(i支店コード, branchList)

    End Function

    ''' <summary>
    ''' Same layout as bankListProc7200, for bank 7240.
    ''' </summary>
    Private Function bankListProc7240(ByVal i支店コード As String) As String
        ' 16 branches: 2 + 3 × 16 = 50.
        Dim branchList(50) As String

        Dim count As Integer

        branchList(0) = "7240"
        branchList(1) = "ﾋﾖｳｺﾞﾐﾅﾐﾉｳｷﾖｳ"
        branchList(2) = "兵庫南農協"
        count = 2
        branchList(count + 1) = "001"
        branchList(count + 2) = "ｳｵｽﾞﾐ"
        branchList(count + 3) = "魚住"
        ' Code 002 is absent, and later gaps widen, for example from 023 to 031.
        branchList(count + 4) = "003"
        branchList(count + 5) = "ﾌﾀﾐ"
        branchList(count + 6) = "二見"
        branchList(count + 7) = "004"
        branchList(count + 8) = "ﾊﾘﾏ"
        branchList(count + 9) = "播磨"
        branchList(count + 10) = "011"
        branchList(count + 11) = "ｶﾝｷ"
        ' かんき, and しかた at 018, are written in hiragana in the kanji column. That column holds the
        ' display name, which is not always kanji.
        branchList(count + 12) = "かんき"
        branchList(count + 13) = "012"
        branchList(count + 14) = "ｶｺｶﾞﾜ"
        branchList(count + 15) = "加古川"
        branchList(count + 16) = "014"
        branchList(count + 17) = "ｶﾝﾉ"
        branchList(count + 18) = "神野"
        branchList(count + 19) = "017"
        branchList(count + 20) = "ｶｺｶﾞﾜｷﾀ"
        branchList(count + 21) = "加古川北"
        branchList(count + 22) = "018"
        branchList(count + 23) = "ｼｶﾀ"
        branchList(count + 24) = "しかた"
        branchList(count + 25) = "021"
        branchList(count + 26) = "ﾃﾝﾏ"
        branchList(count + 27) = "天満"
        branchList(count + 28) = "022"
        branchList(count + 29) = "ﾓﾘ"
        branchList(count + 30) = "母里"
        branchList(count + 31) = "023"
        branchList(count + 32) = "ｶｺ"
        branchList(count + 33) = "加古"
        branchList(count + 34) = "031"
        branchList(count + 35) = "ｲﾎ"
        branchList(count + 36) = "伊保"
        branchList(count + 37) = "034"
        branchList(count + 38) = "ｱﾗｲ"
        branchList(count + 39) = "荒井"
        branchList(count + 40) = "038"
        branchList(count + 41) = "ﾀｶｻｺﾞﾆｼ"
        branchList(count + 42) = "高砂西"
        branchList(count + 43) = "039"
        branchList(count + 44) = "ﾖﾈﾀﾞ"
        branchList(count + 45) = "米田"
        ' 090 closes the list as head office. It is the 16th triple and occupies slots 48 to 50.
        branchList(count + 46) = "090"
        branchList(count + 47) = "ﾎﾝﾃﾝ"
        branchList(count + 48) = "本店"

        Return bankSub(i支店コード, branchList)

    End Function

    ''' <summary>
    ''' Same layout as bankListProc7200, for bank 7249.
    ''' </summary>
    Private Function bankListProc7249(ByVal i支店コード As String) As String
        ' 13 branches: 2 + 3 × 13 = 41.
        Dim branchList(41) As String

        Dim count As Integer

        branchList(0) = "7249"
        ' ﾐﾉﾘ in the kana column corresponds to the hiragana みのり in slot 2. The two header forms
        ' can differ in script, not just in width.
        branchList(1) = "ﾐﾉﾘﾉｳｷﾖｳ"
        branchList(2) = "みのり農協"
        count = 2
        branchList(count + 1) = "001"
        branchList(count + 2) = "ﾔｼﾛ"
        branchList(count + 3) = "社"
        branchList(count + 4) = "006"
        branchList(count + 5) = "ﾀｷﾉ"
        branchList(count + 6) = "滝野"
        ' ﾄｳｼﾞﾖｳ/東条 here (010) is a suffix of ｼﾓﾄｳｼﾞﾖｳ/下東条 under 7264 (027), so a suffix search
        ' across banks would find both.
        branchList(count + 7) = "010"
        branchList(count + 8) = "ﾄｳｼﾞﾖｳ"
        branchList(count + 9) = "東条"
        branchList(count + 10) = "020"
        branchList(count + 11) = "ﾐｷ"
        branchList(count + 12) = "三木"
        branchList(count + 13) = "023"
        ' ﾍﾞﾂｼﾖ/別所 is also code 121 under 7288: one more name that recurs across banks with a
        ' different code.
        branchList(count + 14) = "ﾍﾞﾂｼﾖ"
        branchList(count + 15) = "別所"
        branchList(count + 16) = "030"
        branchList(count + 17) = "ﾖｶﾜ"
        branchList(count + 18) = "吉川"
        branchList(count + 19) = "040"
        branchList(count + 20) = "ﾆｼﾜｷ"
        branchList(count + 21) = "西脇"
        branchList(count + 22) = "043"
        branchList(count + 23) = "ｼｹﾞﾊﾙ"
        branchList(count + 24) = "重春"
        branchList(count + 25) = "045"
        branchList(count + 26) = "ｸﾛﾀﾞｼﾖｳ"
        branchList(count + 27) = "黒田庄"
        branchList(count + 28) = "050"
        branchList(count + 29) = "ﾅｶﾁﾖｳ"
        branchList(count + 30) = "中町"
        branchList(count + 31) = "051"
        branchList(count + 32) = "ｶﾐ"
        branchList(count + 33) = "加美"
        branchList(count + 34) = "053"
        branchList(count + 35) = "ﾔﾁﾖ"
        branchList(count + 36) = "八千代"
        ' Head office 100 is the 13th triple. Its kanji lands at 2 + 3 × 13 = 41, the declared
        ' bound.
        branchList(count + 37) = "100"
        branchList(count + 38) = "ﾎﾝﾃﾝ"
        branchList(count + 39) = "本店"

        Return bankSub(i支店コード, branchList)

    End Function

    ''' <summary>
    ''' Same layout as bankListProc7200, for bank 7264.
    ''' </summary>
    Private Function bankListProc7264(ByVal i支店コード As String) As String
        ' 14 branches: 2 + 3 × 14 = 44.
        Dim branchList(44) As String

        Dim count As Integer

        branchList(0) = "7264"
        ' The kanji bank name mixes kanji and hiragana (兵庫みらい), while slot 1 holds the full
        ' half-width kana reading.
        branchList(1) = "ﾋﾖｳｺﾞﾐﾗｲﾉｳｷﾖｳ"
        branchList(2) = "兵庫みらい農協"
        count = 2
        branchList(count + 1) = "001"
        branchList(count + 2) = "ﾎｳｼﾞﾖｳﾄﾐﾀ"
        branchList(count + 3) = "北条富田"
        branchList(count + 4) = "004"
        branchList(count + 5) = "ｾﾞﾝﾎﾞｳ"
        branchList(count + 6) = "善防"
        branchList(count + 7) = "006"
        branchList(count + 8) = "ｶｻｲ"
        branchList(count + 9) = "加西"
        branchList(count + 10) = "007"
        branchList(count + 11) = "ﾀｶﾉ"
        branchList(count + 12) = "多加野"
        branchList(count + 13) = "009"
        branchList(count + 14) = "ｱﾘﾀ"
        branchList(count + 15) = "在田"
        ' Here the kana ﾐｷｼｸﾙﾐ spells out the city prefix of 三木市久留美. This differs from 7213, where
        ' 出張所 appears only in the kanji form.
        branchList(count + 16) = "011"
        branchList(count + 17) = "ﾐｷｼｸﾙﾐ"
        branchList(count + 18) = "三木市久留美"
        branchList(count + 19) = "012"
        branchList(count + 20) = "ｼｼﾞﾐ"
        branchList(count + 21) = "志染"
        branchList(count + 22) = "013"
        ' ﾋﾛﾉ/広野 also appears under 7213 as code 063. Identical names across banks are distinct
        ' entries.
        branchList(count + 23) = "ﾋﾛﾉ"
        branchList(count + 24) = "広野"
        branchList(count + 25) = "015"
        branchList(count + 26) = "ﾄﾖﾁ"
        branchList(count + 27) = "豊地"
        branchList(count + 28) = "021"
        branchList(count + 29) = "ｵﾉﾁﾕｳｵｳ"
        branchList(count + 30) = "小野中央"
        branchList(count + 31) = "022"
        branchList(count + 32) = "ｶﾜｲ"
        branchList(count + 33) = "河合"
        branchList(count + 34) = "025"
        branchList(count + 35) = "ｵﾉﾐﾅﾐ"
        branchList(count + 36) = "小野南"
        branchList(count + 37) = "027"
        branchList(count + 38) = "ｼﾓﾄｳｼﾞﾖｳ"
        branchList(count + 39) = "下東条"
        ' 100 follows 027, so a wide unused range separates the head office from the branches.
        branchList(count + 40) = "100"
        branchList(count + 41) = "ﾎﾝﾃﾝ"
        branchList(count + 42) = "本店"

        Return bankSub(i支店コード, branchList)

    End Function

    ''' <summary>
    ''' Same layout as bankListProc7200, for bank 7274.
    ''' </summary>
    Private Function bankListProc7274(ByVal i支店コード As String) As String
        ' 7 branches: 2 + 3 × 7 = 23.
        Dim branchList(23) As String

        Dim count As Integer

        branchList(0) = "7274"
        branchList(1) = "ｶｺｶﾞﾜｼﾐﾅﾐﾉｳｷﾖｳ"
        branchList(2) = "加古川市南農協"
        count = 2
        ' Codes 001 to 006 are contiguous here, and then 本所 jumps to 010.
        branchList(count + 1) = "001"
        branchList(count + 2) = "ﾉｸﾞﾁ"
        branchList(count + 3) = "野口"
        branchList(count + 4) = "002"
        branchList(count + 5) = "ｷﾀﾉ"
        branchList(count + 6) = "北野"
        branchList(count + 7) = "003"
        branchList(count + 8) = "ﾋﾗｵｶ"
        branchList(count + 9) = "平岡"
        branchList(count + 10) = "004"
        branchList(count + 11) = "ﾂﾁﾔﾏ"
        branchList(count + 12) = "土山"
        branchList(count + 13) = "005"
        branchList(count + 14) = "ｵﾉｴ"
        branchList(count + 15) = "尾上"
        branchList(count + 16) = "006"
        branchList(count + 17) = "ﾍﾞﾌ"
        branchList(count + 18) = "別府"
        ' This bank labels its main office 本所/ﾎﾝｼﾖ rather than 本店/ﾎﾝﾃﾝ, so a search for 本店 alone
        ' will not find it. The same holds for 7326, where 本所 is code 001.
        branchList(count + 19) = "010"
        branchList(count + 20) = "ﾎﾝｼﾖ"
        branchList(count + 21) = "本所"

        Return bankSub(i支店コード, branchList)

    End Function

    ''' <summary>
    ''' Same layout as bankListProc7200, for bank 7288.
    ''' </summary>
    Private Function bankListProc7288(ByVal i支店コード As String) As String
        ' 63 branches: 2 + 3 × 63 = 191, the second-largest list here.
        Dim branchList(191) As String

        Dim count As Integer

        branchList(0) = "7288"
        branchList(1) = "ﾋﾖｳｺﾞﾆｼﾉｳｷﾖｳ"
        branchList(2) = "兵庫西農協"
        count = 2
        ' Codes in this list start at 112 rather than 001 and run up to 500. No list may be
        ' assumed to begin at 001 or to stay below 100.
        branchList(count + 1) = "112"
        branchList(count + 2) = "ﾔｽﾑﾛ"
        branchList(count + 3) = "安室"
        branchList(count + 4) = "113"
        branchList(count + 5) = "ﾀｶｵｶ"
        branchList(count + 6) = "高岡"
        branchList(count + 7) = "114"
        branchList(count + 8) = "ﾋﾒｼﾞﾁﾕｳｵｳ"
        branchList(count + 9) = "姫路中央"
        branchList(count + 10) = "116"
        branchList(count + 11) = "ｱﾗｶﾜ"
        branchList(count + 12) = "荒川"
        ' As an index check, 121 is the fifth triple (n = 4), so its code sits at 2 + 12 + 1 = 15,
        ' matching count + 13.
        branchList(count + 13) = "121"
        branchList(count + 14) = "ﾍﾞﾂｼﾖ"
        branchList(count + 15) = "別所"
        branchList(count + 16) = "122"
        branchList(count + 17) = "ｼｺﾞｳ"
        branchList(count + 18) = "四郷"
        branchList(count + 19) = "123"
        branchList(count + 20) = "ﾐｸﾆﾉ"
        branchList(count + 21) = "御国野"
        branchList(count + 22) = "124"
        branchList(count + 23) = "ｼｷﾄｳ"
        branchList(count + 24) = "飾東"
        branchList(count + 25) = "126"
        branchList(count + 26) = "ﾊﾅﾀﾞ"
        branchList(count + 27) = "花田"
        branchList(count + 28) = "131"
        branchList(count + 29) = "ｿｻ"
        branchList(count + 30) = "曽左"
        branchList(count + 31) = "132"
        branchList(count + 32) = "ﾋﾒｼﾞﾆｼ"
        branchList(count + 33) = "姫路西"
        branchList(count + 34) = "135"
        branchList(count + 35) = "ﾊﾔｼﾀﾞ"
        branchList(count + 36) = "林田"
        branchList(count + 37) = "141"
        branchList(count + 38) = "ｵｵﾏﾄ"
        branchList(count + 39) = "大的"
        branchList(count + 40) = "145"
        branchList(count + 41) = "ﾋﾒｼﾞﾅﾀﾞ"
        branchList(count + 42) = "姫路灘"
        branchList(count + 43) = "151"
        branchList(count + 44) = "ﾌﾅﾔﾏ"
        branchList(count + 45) = "船山"
        branchList(count + 46) = "153"
        branchList(count + 47) = "ﾐｽﾞｶﾐ"
        branchList(count + 48) = "水上"
        branchList(count + 49) = "156"
        branchList(count + 50) = "ﾄﾖﾄﾐ"
        branchList(count + 51) = "豊富"
        branchList(count + 52) = "161"
        branchList(count + 53) = "ﾋﾛﾊﾀ"
        branchList(count + 54) = "広畑"
        branchList(count + 55) = "162"
        branchList(count + 56) = "ﾔﾊﾀ"
        branchList(count + 57) = "八幡"
        branchList(count + 58) = "163"
        branchList(count + 59) = "ｶﾂﾊﾗ"
        branchList(count + 60) = "勝原"
        branchList(count + 61) = "164"
        branchList(count + 62) = "ｵｵﾂ"
        branchList(count + 63) = "大津"
        branchList(count + 64) = "166"
        branchList(count + 65) = "ｱﾎﾞｼ"
        branchList(count + 66) = "網干"
        branchList(count + 67) = "168"
        branchList(count + 68) = "ｷﾖｸﾖｳ"
        branchList(count + 69) = "旭陽"
        branchList(count + 70) = "171"
        branchList(count + 71) = "ｱｶﾞﾎ"
        branchList(count + 72) = "英賀保"
        branchList(count + 73) = "173"
        branchList(count + 74) = "ﾅｶｼﾏ"
        branchList(count + 75) = "中島"
        branchList(count + 76) = "174"
        branchList(count + 77) = "ﾀｶﾊﾏ"
        branchList(count + 78) = "高浜"
        branchList(count + 79) = "176"
        branchList(count + 80) = "ｼｶﾏ"
        branchList(count + 81) = "飾磨"
        ' 211 opens the second run directly after 176. It is the 28th triple (n = 27), so it
        ' starts at 2 + 81 + 1 = 84.
        branchList(count + 82) = "211"
        branchList(count + 83) = "ｱﾜｶﾞ"
        branchList(count + 84) = "粟賀"
        branchList(count + 85) = "216"
        branchList(count + 86) = "ｲﾁｶﾜ"
        branchList(count + 87) = "市川"
        branchList(count + 88) = "218"
        branchList(count + 89) = "ﾃﾗﾏｴ"
        branchList(count + 90) = "寺前"
        branchList(count + 91) = "221"
        branchList(count + 92) = "ﾌｸｻｷ"
        branchList(count + 93) = "福崎"
        branchList(count + 94) = "223"
        branchList(count + 95) = "ﾌｸｻｷﾋｶﾞｼ"
        branchList(count + 96) = "福崎東"
        branchList(count + 97) = "224"
        branchList(count + 98) = "ｺｳﾛ"
        branchList(count + 99) = "香呂"
        branchList(count + 100) = "226"
        branchList(count + 101) = "ﾅｶﾃﾞﾗ"
        branchList(count + 102) = "中寺"
        branchList(count + 103) = "231"
        branchList(count + 104) = "ｵｷｼｵ"
        branchList(count + 105) = "置塩"
        branchList(count + 106) = "233"
        branchList(count + 107) = "ﾏｴﾉｼﾖｳ"
        branchList(count + 108) = "前之庄"
        branchList(count + 109) = "235"
        branchList(count + 110) = "ｽｶﾞﾉﾐﾅﾐ"
        branchList(count + 111) = "菅野南"
        ' 311 opens the third run, directly after 235.
        branchList(count + 112) = "311"
        branchList(count + 113) = "ｼﾝｸﾞｳ"
        branchList(count + 114) = "新宮"
        branchList(count + 115) = "324"
        branchList(count + 116) = "ﾀｲｼ"
        branchList(count + 117) = "太子"
        branchList(count + 118) = "325"
        branchList(count + 119) = "ｲﾎﾞｶﾞﾜ"
        branchList(count + 120) = "揖保川"
        branchList(count + 121) = "328"
        branchList(count + 122) = "ﾐﾂ"
        branchList(count + 123) = "御津"
        branchList(count + 124) = "331"
        branchList(count + 125) = "ﾀﾂﾉﾎﾝﾀﾞ"
        branchList(count + 126) = "龍野誉田"
        branchList(count + 127) = "333"
        branchList(count + 128) = "ｲﾂｻｲ"
        branchList(count + 129) = "揖西"
        branchList(count + 130) = "335"
        branchList(count + 131) = "ｲﾎﾞ"
        branchList(count + 132) = "揖保"
        branchList(count + 133) = "336"
        branchList(count + 134) = "ｶﾐｵｶ"
        branchList(count + 135) = "神岡"
        branchList(count + 136) = "341"
        branchList(count + 137) = "ﾔﾏｻｷ"
        branchList(count + 138) = "山崎"
        branchList(count + 139) = "342"
        branchList(count + 140) = "ｼﾞﾖｳｼﾀ"
        branchList(count + 141) = "城下"
        branchList(count + 142) = "349"
        branchList(count + 143) = "ﾔｽﾄﾐ"
        branchList(count + 144) = "安富"
        ' 411 opens the fourth run, directly after 349.
        branchList(count + 145) = "411"
        branchList(count + 146) = "ｱｺｳ"
        branchList(count + 147) = "赤穂"
        branchList(count + 148) = "412"
        branchList(count + 149) = "ｼｵﾔ"
        branchList(count + 150) = "塩屋"
        branchList(count + 151) = "413"
        branchList(count + 152) = "ｵｻｷ"
        branchList(count + 153) = "尾崎"
        branchList(count + 154) = "415"
        branchList(count + 155) = "ｻｺｼ"
        branchList(count + 156) = "坂越"
        branchList(count + 157) = "417"
        branchList(count + 158) = "ｳﾈ"
        branchList(count + 159) = "有年"
        branchList(count + 160) = "421"
        branchList(count + 161) = "ﾜｶｻﾉ"
        branchList(count + 162) = "若狭野"
        branchList(count + 163) = "423"
        branchList(count + 164) = "ﾔﾉ"
        branchList(count + 165) = "矢野"
        branchList(count + 166) = "424"
        branchList(count + 167) = "ｶﾐｺﾞｵﾘ"
        branchList(count + 168) = "上郡"
        branchList(count + 169) = "425"
        branchList(count + 170) = "ﾀｶﾀ"
        branchList(count + 171) = "高田"
        branchList(count + 172) = "428"
        ' ﾌﾅｻｶ also appears under 7213 as code 052, where its kanji form is 船坂出張所. Same-kana
        ' entries in different banks differ in both code and kanji form.
        branchList(count + 173) = "ﾌﾅｻｶ"
        branchList(count + 174) = "船坂"
        branchList(count + 175) = "431"
        branchList(count + 176) = "ｻﾖｳ"
        branchList(count + 177) = "佐用"
        branchList(count + 178) = "434"
        branchList(count + 179) = "ｺｳﾂﾞｷ"
        branchList(count + 180) = "上月"
        branchList(count + 181) = "436"
        branchList(count + 182) = "ﾅﾝｺｳ"
        branchList(count + 183) = "南光"
        branchList(count + 184) = "438"
        branchList(count + 185) = "ﾐｶﾂﾞｷ"
        branchList(count + 186) = "三日月"
        ' 500 closes the list as head office. It is the 63rd triple, and its kanji at slot 191
        ' meets the declared bound.
        branchList(count + 187) = "500"
        branchList(count + 188) = "ﾎﾝﾃﾝ"
        branchList(count + 189) = "本店"

        Return bankSub(i支店コード, branchList)

    End Function

    ''' <summary>
    ''' Same layout as bankListProc7200, for bank 7316.
    ''' </summary>
    Private Function bankListProc7316(ByVal i支店コード As String) As String
        ' 2 branches: 2 + 3 × 2 = 8, the smallest list in this region.
        Dim branchList(8) As String

        Dim count As Integer

        branchList(0) = "7316"
        branchList(1) = "ｱｲｵｲｼﾉｳｷﾖｳ"
        branchList(2) = "相生市農協"
        count = 2
        ' With only two triples, slots 3 to 8 hold everything after the header. The head office
        ' here is 001, the first triple, unlike the lists that end with it.
        branchList(count + 1) = "001"
        branchList(count + 2) = "ﾎﾝﾃﾝ"
        branchList(count + 3) = "本店"
        branchList(count + 4) = "002"
        branchList(count + 5) = "ﾐﾅﾄ"
        ' Slot 8 is the last one filled and equals the declared bound.
        branchList(count + 6) = "港"

        Return bankSub(i支店コード, branchList)

    End Function

    ''' <summary>
    ''' Same layout as bankListProc7200, for bank 7326.
    ''' </summary>
    Private Function bankListProc7326(ByVal i支店コード As String) As String
        ' 7 branches: 2 + 3 × 7 = 23.
        Dim branchList(23) As String

        Dim count As Integer

        branchList(0) = "7326"
        branchList(1) = "ﾊﾘﾏﾉｳｷﾖｳ"
        ' The kanji bank name uses full-width katakana (ハリマ), while slot 1 uses half-width. The
        ' two header forms differ in character width as well as script.
        branchList(2) = "ハリマ農協"
        count = 2
        branchList(count + 1) = "001"
        branchList(count + 2) = "ﾎﾝｼﾖ"
        branchList(count + 3) = "本所"
        branchList(count + 4) = "002"
        branchList(count + 5) = "ｿﾒｺﾞｳﾁ"
        branchList(count + 6) = "染河内"
        branchList(count + 7) = "003"
        branchList(count + 8) = "ｼﾓﾐｶﾀ"
        branchList(count + 9) = "下三方"
        branchList(count + 10) = "004"
        ' ﾐｶﾀ is 三方 here (004) but 美方 under 7338 (054), so one kana can map to different kanji
        ' across banks. A suffix match on ﾐｶﾀ would also hit ｼﾓﾐｶﾀ (003) in this same list.
        branchList(count + 11) = "ﾐｶﾀ"
        branchList(count + 12) = "三方"
        branchList(count + 13) = "005"
        branchList(count + 14) = "ﾊﾝｾ"
        branchList(count + 15) = "繁盛"
        branchList(count + 16) = "006"
        branchList(count + 17) = "ﾊｶﾞ"
        branchList(count + 18) = "波賀"
        branchList(count + 19) = "007"
        branchList(count + 20) = "ﾁｸｻ"
        ' Codes 001 to 007 are contiguous, so this list, unlike most here, has one triple for
        ' every code in its range.
        branchList(count + 21) = "千種"

        Return bankSub(i支店コード, branchList)

    End Function

    ''' <summary>
    ''' Same layout as bankListProc7200, for bank 7338.
    ''' </summary>
    Private Function bankListProc7338(ByVal i支店コード As String) As String
        ' 32 branches: 2 + 3 × 32 = 98.
        Dim branchList(98) As String

        Dim count As Integer

        branchList(0) = "7338"
        branchList(1) = "ﾀｼﾞﾏﾉｳｷﾖｳ"
        branchList(2) = "たじま農協"
        count = 2
        ' The list opens with the head office at 011. No code below 011 exists for this bank.
        branchList(count + 1) = "011"
        branchList(count + 2) = "ﾎﾝﾃﾝ"
        branchList(count + 3) = "本店"
        branchList(count + 4) = "013"
        branchList(count + 5) = "ﾐｴ"
        branchList(count + 6) = "三江"
        branchList(count + 7) = "014"
        branchList(count + 8) = "ﾄﾖｵｶｷﾀ"
        branchList(count + 9) = "豊岡北"
        branchList(count + 10) = "018"
        branchList(count + 11) = "ﾄﾖｵｶﾐﾅﾐ"
        branchList(count + 12) = "豊岡南"
        branchList(count + 13) = "021"
        ' ﾐﾅﾄ/港 is also code 002 under 7316, so a name match alone cannot choose between the two
        ' banks.
        branchList(count + 14) = "ﾐﾅﾄ"
        branchList(count + 15) = "港"
        branchList(count + 16) = "022"
        branchList(count + 17) = "ｷﾉｻｷ"
        branchList(count + 18) = "城崎"
        branchList(count + 19) = "024"
        branchList(count + 20) = "ﾀｹﾉ"
        branchList(count + 21) = "竹野"
        branchList(count + 22) = "026"
        branchList(count + 23) = "ｻﾂﾞ"
        ' さづ in the kanji column is hiragana: another display name that is not kanji.
        branchList(count + 24) = "さづ"
        branchList(count + 25) = "029"
        branchList(count + 26) = "ｶｽﾐ"
        branchList(count + 27) = "香住"
        branchList(count + 28) = "032"
        branchList(count + 29) = "ﾋﾀﾞｶ"
        branchList(count + 30) = "日高"
        branchList(count + 31) = "037"
        branchList(count + 32) = "ﾋﾀﾞｶﾆｼ"
        branchList(count + 33) = "日高西"
        branchList(count + 34) = "038"
        branchList(count + 35) = "ｲｽﾞｼ"
        branchList(count + 36) = "出石"
        branchList(count + 37) = "040"
        branchList(count + 38) = "ﾀﾝﾄｳ"
        branchList(count + 39) = "但東"
        ' 051 follows 040, and 051 through 058 then run without gaps.
        branchList(count + 40) = "051"
        branchList(count + 41) = "ﾑﾗｵｶ"
        branchList(count + 42) = "村岡"
        branchList(count + 43) = "052"
        branchList(count + 44) = "ｳﾂﾞｶ"
        branchList(count + 45) = "兎塚"
        branchList(count + 46) = "053"
        branchList(count + 47) = "ｲｿｳ"
        branchList(count + 48) = "射添"
        branchList(count + 49) = "054"
        branchList(count + 50) = "ﾐｶﾀ"
        branchList(count + 51) = "美方"
        branchList(count + 52) = "055"
        branchList(count + 53) = "ｵﾝｾﾝ"
        branchList(count + 54) = "温泉"
        branchList(count + 55) = "056"
        branchList(count + 56) = "ﾃﾗｷﾞ"
        branchList(count + 57) = "照来"
        branchList(count + 58) = "057"
        branchList(count + 59) = "ﾊﾂﾀ"
        branchList(count + 60) = "八田"
        branchList(count + 61) = "058"
        branchList(count + 62) = "ﾊﾏｻｶ"
        branchList(count + 63) = "浜坂"
        branchList(count + 64) = "061"
        ' 八鹿 is read ﾖｳｶ here. The kana column records readings that cannot be derived from the
        ' kanji, so both forms must be kept.
        branchList(count + 65) = "ﾖｳｶ"
        branchList(count + 66) = "八鹿"
        branchList(count + 67) = "062"
        branchList(count + 68) = "ﾖｳｶｷﾀ"
        branchList(count + 69) = "八鹿北"
        branchList(count + 70) = "063"
        branchList(count + 71) = "ﾋﾛﾀﾆ"
        branchList(count + 72) = "広谷"
        branchList(count + 73) = "066"
        branchList(count + 74) = "ｵｵﾔ"
        branchList(count + 75) = "大屋"
        branchList(count + 76) = "067"
        branchList(count + 77) = "ｾｷﾉﾐﾔ"
        branchList(count + 78) = "関宮"
        branchList(count + 79) = "071"
        branchList(count + 80) = "ｲｸﾉ"
        branchList(count + 81) = "生野"
        branchList(count + 82) = "072"
        branchList(count + 83) = "ｱｻｺﾞ"
        branchList(count + 84) = "朝来"
        branchList(count + 85) = "074"
        branchList(count + 86) = "ﾜﾀﾞﾔﾏ"
        branchList(count + 87) = "和田山"
        branchList(count + 88) = "075"
        branchList(count + 89) = "ﾀｹﾀﾞ"
        branchList(count + 90) = "竹田"
        branchList(count + 91) = "078"
        branchList(count + 92) = "ﾜﾀﾞﾔﾏｷﾀ"
        branchList(count + 93) = "和田山北"
        branchList(count + 94) = "080"
        branchList(count + 95) = "ｻﾝﾄｳ"
        ' 山東 at slot 98 closes the list. No head-office entry trails it because 本店 is the first
        ' triple, at 011.
        branchList(count + 96) = "山東"

        Return bankSub(i支店コード, branchList)

    End Function

    ''' <summary>
    ''' Same layout as bankListProc7200, for bank 7353.
    ''' </summary>
    Private Function bankListProc7353(ByVal i支店コード As String) As String
        ' 7 branches: 2 + 3 × 7 = 23.
        Dim branchList(23) As String

        Dim count As Integer

        branchList(0) = "7353"
        ' ﾀﾝﾊﾞﾋｶﾐ pairs with 丹波ひかみ, where ひかみ is hiragana. Branch 008 writes the same reading ﾋｶﾐ
        ' in kanji as 氷上.
        branchList(1) = "ﾀﾝﾊﾞﾋｶﾐﾉｳｷﾖｳ"
        branchList(2) = "丹波ひかみ農協"
        count = 2
        branchList(count + 1) = "001"
        branchList(count + 2) = "ｶｲﾊﾞﾗ"
        branchList(count + 3) = "柏原"
        branchList(count + 4) = "005"
        branchList(count + 5) = "ｻﾝﾅﾝ"
        branchList(count + 6) = "山南"
        branchList(count + 7) = "008"
        branchList(count + 8) = "ﾋｶﾐ"
        branchList(count + 9) = "氷上"
        branchList(count + 10) = "013"
        branchList(count + 11) = "ｱｵｶﾞｷ"
        branchList(count + 12) = "青垣"
        branchList(count + 13) = "019"
        branchList(count + 14) = "ｲﾁｼﾞﾏ"
        branchList(count + 15) = "市島"
        branchList(count + 16) = "025"
        branchList(count + 17) = "ｶｽｶﾞ"
        branchList(count + 18) = "春日"
        ' 100 is the head office, as it also is in 7249, 7264 and 7362.
        branchList(count + 19) = "100"
        branchList(count + 20) = "ﾎﾝﾃﾝ"
        branchList(count + 21) = "本店"

        Return bankSub(i支店コード, branchList)

    End Function

    ''' <summary>
    ''' Same layout as bankListProc7200, for bank 7362.
    ''' </summary>
    Private Function bankListProc7362(ByVal i支店コード As String) As String
        ' 7 branches: 2 + 3 × 7 = 23.
        Dim branchList(23) As String

        Dim count As Integer

        branchList(0) = "7362"
        ' ﾀﾝﾊﾞｻｻﾔﾏ pairs with 丹波ささやま. Branch 013 writes the same place as 篠山, read ｻｻﾔﾏ.
        branchList(1) = "ﾀﾝﾊﾞｻｻﾔﾏﾉｳｷﾖｳ"
        branchList(2) = "丹波ささやま農協"
        count = 2
        ' This list has no 001. Its first branch is 002 and its head office is 100.
        branchList(count + 1) = "002"
        branchList(count + 2) = "ﾆｼｷｵｵﾔﾏ"
        branchList(count + 3) = "西紀大山"
        branchList(count + 4) = "005"
        branchList(count + 5) = "ﾀﾝﾅﾝ"
        branchList(count + 6) = "丹南"
        branchList(count + 7) = "008"
        branchList(count + 8) = "ｺﾝﾀﾞ"
        branchList(count + 9) = "今田"
        branchList(count + 10) = "013"
        branchList(count + 11) = "ｻｻﾔﾏ"
        branchList(count + 12) = "篠山"
        branchList(count + 13) = "015"
        ' ｼﾞﾖｳﾄｳﾔｶﾐ/城東八上 contains ｼﾞﾖｳﾄｳ/城東, the name of code 002 under 7200, so a substring match
        ' across banks would link the two.
        branchList(count + 14) = "ｼﾞﾖｳﾄｳﾔｶﾐ"
        branchList(count + 15) = "城東八上"
        branchList(count + 16) = "019"
        branchList(count + 17) = "ﾀｷ"
        branchList(count + 18) = "多紀"
        branchList(count + 19) = "100"
        branchList(count + 20) = "ﾎﾝﾃﾝ"
        branchList(count + 21) = "本店"

        ' Slot 23, filled by 本店, equals the declared bound. In every list here the last assignment
        ' lands exactly on the bound, leaving no unused slot.
        Return bankSub(i支店コード, branchList)

    End Function

#End Region

End Class
