' Holds per-institution lookup tables for a bank-code dictionary. Each private function builds a
' flat string array for one four-digit institution code, passes it with the caller's branch code
' to bankSub, and returns whatever bankSub returns. Every array is a run of triples. The first
' triple is the institution itself: code, half-width katakana name and kanji name. Each later
' triple is a branch: three-digit code, katakana reading and display name. The functions share no
' state and can be called in any order, since each call rebuilds its own array.
Partial Public Class fc銀行コード辞書
#Region "金融機関一覧"

	''' <summary>
	''' Table for institution 1917: the header triple plus 11 branch rows, numbered 001 to 011
	''' without gaps.
	''' </summary>
	Private Function bankListProc1917(ByVal i支店コード As String) As String
		Dim r As String

		' The declared upper bound of 35 (36 slots, or 12 triples) is thrown away when the next
		' statement assigns a new array, so the initializer alone sets the length. Every function
		' here still keeps the bound at three times the row count minus one.
		Dim ary(35) As String
		' Element order matters: indexes 0, 3, 6 and so on hold codes, and the next two slots hold
		' the katakana and kanji names. Adding a row therefore means inserting all three strings
		' together.
		ary = New String() { _
			"1917", "ｵｵｶﾜｼﾝｷﾝ", "大川信金", _
			"001", "ﾎﾝﾃﾝ", "本店", _
			"002", "ﾜｶﾂ", "若津", _
			"003", "ﾀｸﾞﾁ", "田口", _
			"004", "ｵｵｷ", "大木", _
			"005", "ｼﾞﾖｳｼﾞﾏ", "城島", _
			"006", "ﾓﾛﾄﾞﾐ", "諸富", _
			"007", "ｷﾑﾛ", "木室", _
			"008", "ｶﾜｸﾞﾁ", "川口", _
			"009", "ﾐﾂﾏﾀ", "三又", _
			"010", "ﾐﾂﾞﾏ", "ミヅマ", _
			"011", "ｻｹﾐ", "酒見"}

		' The branch code is passed through unchanged. Branch codes in the table are three-digit
		' zero-padded strings such as "001".
		r = bankSub(i支店コード, ary)
		Return r
	End Function

	''' <summary>
	''' Table for institution 1920. Branch codes skip 007, 012 and 015 to 017, so the numbering
	''' cannot be treated as a dense index.
	''' </summary>
	Private Function bankListProc1920(ByVal i支店コード As String) As String
		Dim r As String

		Dim ary(47) As String
		ary = New String() { _
			"1920", "ｵﾝｶﾞｼﾝｷﾝ", "遠賀信金", _
			"001", "ﾎﾝﾃﾝ", "本店", _
			"002", "ﾅｶﾏ", "中間", _
			"003", "ｵｶｶﾞｷ", "岡垣", _
			"004", "ｱｼﾔ", "芦屋", _
			"005", "ﾑﾅｶﾀ", "むなかた", _
			"006", "ｵﾝｶﾞ", "遠賀", _
			"008", "ｺｶﾞ", "古賀", _
			"009", "ﾌｸｵｶﾋｶﾞｼ", "福岡東", _
			"010", "ｵﾘｵ", "折尾", _
			"011", "ｼﾝｸﾞｳ", "新宮", _
			"013", "ﾐﾔｼﾞｻﾝﾄﾞｳ", "みやじ参道", _
			"014", "ｱｻｷﾞ", "浅木", _
			"018", "ｲﾀﾞｲﾏｴ", "医大前", _
			"019", "ﾔﾏﾀﾞ", "山田", _
			"020", "ｸｳｺｳﾋｶﾞｼ", "空港東"}

		r = bankSub(i支店コード, ary)
		Return r
	End Function

	''' <summary>
	''' Table for institution 1930: 9 branches with 006 absent, giving 10 triples and an upper bound
	''' of 29.
	''' </summary>
	Private Function bankListProc1930(ByVal i支店コード As String) As String
		Dim r As String

		Dim ary(29) As String
		ary = New String() { _
			"1930", "ｶﾗﾂｼﾝｷﾝ", "唐津信金", _
			"001", "ﾎﾝﾃﾝ", "本店", _
			"002", "ｱｻﾋﾏﾁ", "朝日町", _
			"003", "ﾆｼｶﾗﾂ", "西唐津", _
			"004", "ﾊﾏｻｷ", "浜崎", _
			"005", "ｵｳﾁ", "相知", _
			"007", "ﾜﾀﾀﾞ", "和多田", _
			"008", "ﾁﾖｳﾀﾞ", "町田", _
			"009", "ﾔﾏﾓﾄ", "山本", _
			"010", "ﾖﾌﾞｺ", "呼子"}

		r = bankSub(i支店コード, ary)
		Return r
	End Function

	''' <summary>
	''' Table for institution 1931: 13 branches with 012 and 014 absent, giving 14 triples and a
	''' bound of 41.
	''' </summary>
	Private Function bankListProc1931(ByVal i支店コード As String) As String
		Dim r As String

		Dim ary(41) As String
		ary = New String() { _
			"1931", "ｻｶﾞｼﾝｷﾝ", "佐賀信金", _
			"001", "ﾎﾝﾃﾝ", "本店", _
			"002", "ﾊﾔﾂｴ", "早津江", _
			"003", "ｺｳﾉ", "神野", _
			"004", "ﾆｼ", "西", _
			"005", "ﾆｲｼﾞ", "尼寺", _
			"006", "ｵｵｻｷ", "大崎", _
			"007", "ﾀｶｷｾ", "高木瀬", _
			"008", "ﾄｽ", "鳥栖", _
			"009", "ﾃﾝﾕｳ", "天祐", _
			"010", "ｶﾝｻﾞｷ", "神埼", _
			"011", "ｷﾀｶﾜｿｴ", "北川副", _
			"013", "ｻｶﾞｲﾀﾞｲﾏｴ", "佐賀医大前", _
			"015", "ｶｲｾｲ", "開成"}

		r = bankSub(i支店コード, ary)
		Return r
	End Function

	''' <summary>
	''' Table for institution 1932: 8 consecutive branches, 9 triples, so the bound is 26.
	''' </summary>
	Private Function bankListProc1932(ByVal i支店コード As String) As String
		Dim r As String

		Dim ary(26) As String
		ary = New String() { _
			"1932", "ｲﾏﾘｼﾝｷﾝ", "伊万里信金", _
			"001", "ﾎﾝﾃﾝ", "本店", _
			"002", "ｱﾘﾀ", "有田", _
			"003", "ｸﾛｶﾞﾜ", "黒川", _
			"004", "ｵｵｶﾜ", "大川", _
			"005", "ﾔﾏｼﾛ", "山代", _
			"006", "ﾐﾅﾐ", "南", _
			"007", "ﾆｼｱﾘﾀ", "西有田", _
			"008", "ﾋｶﾞｼﾔﾏｼﾛ", "東山代"}

		r = bankSub(i支店コード, ary)
		Return r
	End Function

	''' <summary>
	''' Table for institution 1933: 19 branches. Codes jump from 008 to 031, and 034 and 041 to 043
	''' are absent.
	''' </summary>
	Private Function bankListProc1933(ByVal i支店コード As String) As String
		Dim r As String

		Dim ary(59) As String
		ary = New String() { _
			"1933", "ｷﾕｳｼﾕｳﾋｾﾞﾝｼﾝｷﾝ", "九州ひぜん信金", _
			"001", "ﾎﾝﾃﾝ", "本店", _
			"002", "ｵｵﾏﾁ", "大町", _
			"003", "ｼﾛｲｼ", "白石", _
			"004", "ｳﾚｼﾉ", "嬉野", _
			"005", "ｶｼﾏ", "鹿島", _
			"006", "ﾐﾔﾉﾏﾁ", "宮野町", _
			"007", "ｷﾀｶﾞﾀ", "北方", _
			"008", "ﾔﾏｳﾁ", "山内", _
			"031", "ｻｾﾎﾞ", "佐世保営業部", _
			"032", "ﾓﾄｼﾏ", "本島", _
			"033", "ｵｵﾐﾔ", "大宮", _
			"035", "ﾀﾜﾗﾏﾁ", "俵町", _
			"036", "ｵｵﾉ", "大野", _
			"037", "ｱｲﾉｳﾗ", "相浦", _
			"038", "ﾊｲｷ", "早岐", _
			"039", "ｵｵﾑﾗ", "大村", _
			"040", "ﾀｹﾏﾂ", "竹松", _
			"044", "ｲｻﾊﾔ", "諌早", _
			"045", "ﾆｼｵｵﾑﾗ", "西大村"}

		r = bankSub(i支店コード, ary)
		Return r
	End Function

	''' <summary>
	''' Table for institution 1942. Its head office row uses code 010 rather than 001, and no code
	''' below 010 appears.
	''' </summary>
	Private Function bankListProc1942(ByVal i支店コード As String) As String
		Dim r As String

		Dim ary(47) As String
		ary = New String() { _
			"1942", "ﾀﾁﾊﾞﾅｼﾝｷﾝ", "たちばな信金", _
			"010", "ﾎﾝﾃﾝ", "本店", _
			"011", "ｷﾀ", "北", _
			"012", "ﾀｶｷ", "高来", _
			"013", "ｳｷ", "有喜", _
			"014", "ﾀﾗﾐ", "多良見", _
			"015", "ﾐﾅﾐ", "南", _
			"016", "ｵﾉ", "小野", _
			"017", "ﾌｸﾀﾞ", "福田", _
			"018", "ｴｲﾀﾞ", "栄田", _
			"020", "ｽﾐﾖｼ", "住吉", _
			"021", "ﾅｶﾞｻｷﾁﾕｳｵｳ", "長崎中央", _
			"027", "ﾅｶﾞﾖ", "長与", _
			"028", "ｾﾞﾝｻﾞ", "銭座", _
			"030", "ｼﾏﾊﾞﾗ", "島原", _
			"040", "ﾆｼｵｵﾑﾗ", "西大村"}

		r = bankSub(i支店コード, ary)
		Return r
	End Function

	''' <summary>
	''' Table for institution 1951: 19 branches, 20 triples, bound 59.
	''' </summary>
	Private Function bankListProc1951(ByVal i支店コード As String) As String
		Dim r As String

		Dim ary(59) As String
		ary = New String() { _
			"1951", "ｸﾏﾓﾄｼﾝｷﾝ", "熊本信金", _
			"001", "ﾎﾝﾃﾝ", "本店", _
			"002", "ﾆﾎﾝｷﾞ", "二本木", _
			"003", "ｶﾜｼﾘ", "川尻", _
			"005", "ｹﾝｸﾞﾝ", "健軍", _
			"006", "ｺｶｲ", "子飼", _
			"008", "ﾐﾅﾐｸﾏﾓﾄ", "南熊本", _
			"009", "ｹﾝﾁﾖｳﾏｴ", "県庁前", _
			"010", "ｼﾝﾎｶ", "新外", _
			"011", "ｶﾐｸﾏﾓﾄ", "上熊本", _
			"012", "ｱｷﾂ", "秋津", _
			"013", "ｳｽﾊﾞ", "薄場", _
			"014", "ｴﾂﾞ", "江津", _
			"015", "ｼﾝﾁ", "新地", _
			"016", "ﾐﾕｷﾀﾑｶｴ", "御幸田迎", _
			"017", "ﾅｶﾞﾐﾈ", "長嶺", _
			"019", "ｳﾄ", "宇土", _
			"020", "ｷｸﾖｳ", "菊陽", _
			"021", "ｺｳｼ", "合志", _
			"022", "ﾋﾀﾞ", "飛田"}

		r = bankSub(i支店コード, ary)
		Return r
	End Function

	''' <summary>
	''' Table for institution 1952: 24 branches, 25 triples, bound 74. Codes 010, 018, 022 and 023
	''' are absent.
	''' </summary>
	Private Function bankListProc1952(ByVal i支店コード As String) As String
		Dim r As String

		Dim ary(74) As String
		ary = New String() { _
			"1952", "ｸﾏﾓﾄﾀﾞｲｲﾁｼﾝｷﾝ", "熊本第一信金", _
			"001", "ﾎﾝﾃﾝ", "本店", _
			"002", "ｷｸﾁ", "菊池", _
			"003", "ｽｲｾﾞﾝｼﾞ", "水前寺", _
			"004", "ｸﾏﾓﾄｴｷﾏｴ", "熊本駅前", _
			"005", "ｵﾋﾞﾔﾏ", "帯山", _
			"006", "ﾔﾏｶﾞ", "山鹿", _
			"007", "ｸﾀﾐ", "来民", _
			"008", "ｳｴｷ", "植木", _
			"009", "ｹﾝｸﾞﾝ", "健軍", _
			"011", "ﾐﾅﾐｸﾏﾓﾄ", "南熊本", _
			"012", "ｼﾐｽﾞ", "清水", _
			"013", "ﾑｻｼｶﾞｵｶ", "武蔵ヶ丘", _
			"014", "ｵﾐﾈ", "小峯", _
			"015", "ｶﾐﾄｵﾘ", "上通", _
			"016", "ﾀｻｷ", "田崎", _
			"017", "ｼﾝﾏﾁ", "新町", _
			"019", "ﾏﾂﾊﾞｾ", "松橋", _
			"020", "ｶﾘｸｻ", "刈草", _
			"021", "ｵﾉｳｴ", "尾ノ上", _
			"024", "ﾐﾌﾈ", "御船", _
			"025", "ﾀﾏﾅ", "玉名", _
			"026", "ｵｵﾂﾞ", "大津", _
			"027", "ﾏｼｷ", "益城", _
			"028", "ﾔﾂｼﾛ", "八代"}

		r = bankSub(i支店コード, ary)
		Return r
	End Function

	''' <summary>
	''' Table for institution 1954. The head office row 本店 comes last with code 050, while 001 is an
	''' ordinary branch, so callers cannot assume that 001 means head office.
	''' </summary>
	Private Function bankListProc1954(ByVal i支店コード As String) As String
		Dim r As String

		Dim ary(59) As String
		ary = New String() { _
			"1954", "ｸﾏﾓﾄﾁﾕｳｵｳｼﾝｷﾝ", "熊本中央信金", _
			"001", "ﾐﾅﾏﾀ", "水俣", _
			"003", "ﾂﾅｷﾞ", "津奈木", _
			"004", "ｻｼｷ", "佐敷", _
			"006", "ﾔﾂｼﾛ", "八代", _
			"007", "ﾄｵﾘﾁﾖｳ", "通町", _
			"008", "ﾋﾄﾖｼ", "人吉", _
			"009", "ﾀﾏﾅ", "玉名", _
			"010", "ｲｸﾗ", "伊倉", _
			"011", "ｾｲﾌﾞ", "西部", _
			"012", "ﾅｶﾞｽ", "長洲", _
			"013", "ｱﾗｵ", "荒尾", _
			"014", "ﾁﾕｳｵｳ", "中央", _
			"016", "ｼﾐｽﾞ", "清水", _
			"017", "ﾋﾗﾀ", "平田", _
			"018", "ｵﾋﾞﾔﾏ", "帯山", _
			"021", "ﾆｼｷ", "錦", _
			"023", "ﾏﾂｴ", "松江", _
			"025", "ﾄｼﾏ", "戸島", _
			"050", "ﾎﾝﾃﾝ", "本店"}

		r = bankSub(i支店コード, ary)
		Return r
	End Function

	''' <summary>
	''' Table for institution 1955: 11 branches with 010 absent, giving 12 triples and a bound of
	''' 35.
	''' </summary>
	Private Function bankListProc1955(ByVal i支店コード As String) As String
		Dim r As String

		Dim ary(35) As String
		ary = New String() { _
			"1955", "ｱﾏｸｻｼﾝｷﾝ", "天草信金", _
			"001", "ﾎﾝﾃﾝ", "本店", _
			"002", "ﾏﾂｼﾏ", "松島", _
			"003", "ｱﾘｱｹ", "有明", _
			"004", "ﾘﾕｳｶﾞﾀｹ", "龍ヶ岳", _
			"005", "ｵｵﾔﾉ", "大矢野", _
			"006", "ﾚｲﾎｸ", "苓北", _
			"007", "ｺﾞｼﾖｳﾗ", "御所浦", _
			"008", "ｸﾗﾀｹ", "倉岳", _
			"009", "ｳｼﾌﾞｶ", "牛深", _
			"011", "ｾﾄﾞﾊﾞｼ", "瀬戸橋", _
			"012", "ﾁﾕｳｵｳ", "中央"}

		r = bankSub(i支店コード, ary)
		Return r
	End Function

	''' <summary>
	''' Table for institution 1960: 27 branches, 28 triples, bound 83. Codes 002, 016, 018, 020 and
	''' 022 are absent.
	''' </summary>
	Private Function bankListProc1960(ByVal i支店コード As String) As String
		Dim r As String

		Dim ary(83) As String
		ary = New String() { _
			"1960", "ｵｵｲﾀｼﾝｷﾝ", "大分信金", _
			"001", "ﾎﾝﾃﾝ", "本店", _
			"003", "ﾌﾅｲﾁﾖｳ", "府内町", _
			"004", "ﾆｼｼﾞﾝﾏﾁ", "西新町", _
			"005", "ﾆｼｵｵｲﾀ", "西大分", _
			"006", "ﾋｶﾞｼｵｵｲﾀ", "東大分", _
			"007", "ﾅｶｼﾏ", "中島", _
			"008", "ﾂﾙｻｷ", "鶴崎", _
			"009", "ｻｶﾉｲﾁ", "坂ノ市", _
			"010", "ﾂｸﾐ", "津久見", _
			"011", "ﾍﾞﾂﾌﾟ", "別府", _
			"012", "ﾀｶｼﾞﾖｳ", "高城", _
			"013", "ﾜｻﾀﾞ", "わさだ", _
			"014", "ﾀｷｵ", "滝尾", _
			"015", "ｼﾞﾖｳﾅﾝ", "城南", _
			"017", "ﾊｷﾞﾜﾗ", "萩原", _
			"019", "ﾐﾂﾖｼ", "光吉", _
			"021", "ﾊﾀｹﾅｶ", "畑中", _
			"023", "ﾌﾙｺﾞｳ", "古国府", _
			"024", "ｳｽｷ", "臼杵", _
			"025", "ｳｽｷﾐﾅﾐ", "臼杵南", _
			"026", "ﾓﾘﾏﾁ", "森町", _
			"027", "ｻｲｷ", "佐伯", _
			"028", "ｼﾝﾔｼｷ", "新屋敷", _
			"029", "ﾂﾙｵｶ", "鶴岡", _
			"030", "ﾄﾏﾁﾀﾞｲ", "渡町台", _
			"031", "ｶｲｻﾞｷ", "海崎", _
			"032", "ﾔﾖｲﾏﾁ", "やよい町"}

		r = bankSub(i支店コード, ary)
		Return r
	End Function


	''' <summary>
	''' Table for institution 1962, the largest here: 34 branches plus the header make 35 triples
	''' and a bound of 104. Its head office is 002, and several display names end in 出張所.
	''' </summary>
	Private Function bankListProc1962(ByVal i支店コード As String) As String
		Dim r As String

		Dim ary(104) As String
		ary = New String() { _
			"1962", "ｵｵｲﾀﾐﾗｲｼﾝｷﾝ", "大分みらい信金", _
			"002", "ﾎﾝﾃﾝ", "本店", _
			"003", "ﾐﾅﾐ", "南", _
			"004", "ﾉｸﾞﾁ", "野口出張所", _
			"005", "ｶﾝﾅﾜ", "鉄輪", _
			"006", "ｶﾒｶﾞﾜ", "亀川", _
			"007", "ﾔﾏﾉﾃ", "山の手", _
			"009", "ﾕﾌｲﾝ", "湯布院", _
			"010", "ｵｵｲﾀ", "大分", _
			"011", "ｼﾖｳﾆﾝ", "上人", _
			"012", "ﾐﾅﾐｵｵｲﾀ", "南大分", _
			"013", "ｿｳｴﾝ", "荘園", _
			"014", "ｲｼｶﾞｷ", "石垣", _
			"015", "ﾂﾙﾐ", "鶴見", _
			"017", "ﾊﾙｷ", "春木出張所", _
			"019", "ｵｳｷﾞﾔﾏ", "扇山出張所", _
			"020", "ﾋｶﾞｼｵｵｲﾀ", "東大分", _
			"021", "ｻｶｲｶﾞﾜ", "境川出張所", _
			"022", "ﾋｼﾞ", "日出", _
			"024", "ﾂﾙ", "津留", _
			"026", "ﾌﾅｲﾁﾕｳｵｳ", "府内中央", _
			"027", "ﾀｶｼﾞﾖｳ", "高城", _
			"029", "ｵｵｻﾞｲ", "大在", _
			"042", "ﾑｶｲﾉﾊﾙ", "向原", _
			"043", "ﾁﾕｳｵｳｲﾁﾊﾞ", "中央市場出張所", _
			"045", "ﾀｷｵ", "滝尾", _
			"046", "ﾂﾙｻｷﾓﾘﾏﾁ", "鶴崎森町", _
			"050", "ﾅｶﾂﾁﾕｳｵｳ", "中津中央", _
			"053", "ﾅｶﾂｷﾀ", "中津北", _
			"054", "ｵｵﾊﾀ", "大幡", _
			"055", "ﾀｶﾀﾞ", "高田", _
			"056", "ﾂﾙｲ", "鶴居", _
			"057", "ｳｻﾁﾕｳｵｳ", "宇佐中央", _
			"058", "ｼﾞﾖｽｲ", "如水", _
			"062", "ｻｶﾉｲﾁ", "坂ノ市"}

		r = bankSub(i支店コード, ary)
		Return r
	End Function

	''' <summary>
	''' Table for institution 1968: 7 branches with 004 absent, giving 8 triples and a bound of 23.
	''' </summary>
	Private Function bankListProc1968(ByVal i支店コード As String) As String
		Dim r As String

		Dim ary(23) As String
		ary = New String() { _
			"1968", "ﾋﾀｼﾝｷﾝ", "日田信金", _
			"001", "ﾎﾝﾃﾝ", "本店", _
			"002", "ﾐﾖｼ", "三芳", _
			"003", "ﾏﾒﾀﾞ", "豆田", _
			"005", "ｱﾏｶﾞｾ", "天瀬", _
			"006", "ｸｽ", "玖珠", _
			"007", "ﾀｼﾏ", "田島", _
			"008", "ｼﾐｽﾞ", "清水"}

		r = bankSub(i支店コード, ary)
		Return r
	End Function

	''' <summary>
	''' Table for institution 1980: 11 branches, running 001 and 002 and then jumping to 005, for 12
	''' triples and a bound of 35.
	''' </summary>
	Private Function bankListProc1980(ByVal i支店コード As String) As String
		Dim r As String

		Dim ary(35) As String
		ary = New String() { _
			"1980", "ﾐﾔｻﾞｷｼﾝｷﾝ", "宮崎信金", _
			"001", "ﾎﾝﾃﾝ", "本店", _
			"002", "ｵｵﾖﾄﾞ", "大淀", _
			"005", "ｻｲﾄ", "西都", _
			"006", "ｼﾞﾝｸﾞｳ", "神宮", _
			"007", "ﾖｼﾑﾗ", "吉村", _
			"008", "ﾜﾁｶﾞﾜﾗ", "和知川原", _
			"009", "ｵｵﾂｶ", "大塚", _
			"010", "ｱｶｴ", "赤江", _
			"011", "ｲｹｳﾁ", "池内", _
			"012", "ｲｷﾒ", "生目", _
			"013", "ｷﾖﾀｹ", "清武"}

		' Same hand-off as in the other functions: the result is exactly bankSub's return value,
		' with no further processing here.
		r = bankSub(i支店コード, ary)
		Return r
	End Function

#End Region
End Class
