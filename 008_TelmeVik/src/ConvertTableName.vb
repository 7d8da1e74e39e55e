''' <summary>
''' 旧Versionから新Version間の
''' テーブル名称変換を実施
''' </summary>
''' <remarks>性能的には、約１９０件しかなく
''' 検索性能も求められないので
''' 持ちまわるあたい（クラス）の内容からFindを行います</remarks>
Public Class ConvertTableName
    ''' <summary>
    ''' Lookup table that both find methods scan, one MatchTableName per old/new pair. It is
    ''' assigned only inside the constructor, and only when the version argument is 5. For any other
    ''' version it stays Nothing, and For Each over Nothing raises NullReferenceException, so the
    ''' find methods need an instance built with 5. As a public field, callers can add, remove or
    ''' replace entries after construction. Both searches stop at the first hit, so list order
    ''' decides which entry answers when two pairs share a name.
    ''' </summary>
    Public Listテーブル名対照表 As List(Of MatchTableName)
    ''' <summary>
    ''' 新名称テーブルに一致する旧テーブル名を返却：Find
    ''' </summary>
    ''' <param name="iNewTableName">新名称</param>
    ''' <returns>旧名称・テーブル名：Find</returns>
    ''' <remarks>旧名称・テーブル名がブランク時は、１件も一致なし</remarks>
    Public Function f_Find_FromNew(ByVal iNewTableName As String) As String
        ' Assigning to the function name sets the return value before the loop runs. If no entry
        ' matches, or the list is empty, the caller receives an empty string. That empty string is
        ' the only "not found" signal; the function never returns Nothing for a miss.
        f_Find_FromNew = ""
        ' The search walks the table from its first entry, in the order the constructor added
        ' them, with one comparison per entry and no index or dictionary. Lookup time therefore
        ' grows linearly with the number of pairs in the list.
        With Me
            ' Each element is a MatchTableName. Here only its new name is compared and only its
            ' old name is returned, the mirror image of f_Find_FromOld.
            Dim info As MatchTableName
            ' List(Of T) enumeration throws InvalidOperationException if the list is changed while
            ' the loop runs. Code that edits the public table must not do so from inside a lookup.
            For Each info In Listテーブル名対照表
                ' The VB String equality operator compares whole strings with no trimming, and it
                ' is case-sensitive under the default binary Option Compare. VB also treats
                ' Nothing as equal to an empty string here. For example, f_Find_FromNew("M_文例設定")
                ' walks to the pair ("文例設定TBL", "M_文例設定") and returns "文例設定TBL". Exit For then
                ' stops the scan, so any later entry with the same new name is never reached. For
                ' an identity pair such as "HA_地域定義TBL", the result equals the input.
                If iNewTableName = info._NewTableName Then
                    '一致の場合
                    f_Find_FromNew = info._OldTableName : Exit For
                End If
            Next
        End With
    End Function

    ''' <summary>
    ''' 旧テーブル名前に一致する新名称テーブルを返却：Find
    ''' </summary>
    ''' <param name="iOldTableName">旧テーブル名</param>
    ''' <returns>新名称・テーブル名：Find</returns>
    ''' <remarks>新名称・テーブル名がブランク時は、１件も一致なし</remarks>
    Public Function f_Find_FromOld(ByVal iOldTableName As String) As String
        ' As in f_Find_FromNew, the function name starts as an empty string. A miss, or an empty
        ' list, returns an empty string rather than Nothing, so callers must test for an empty
        ' result before using it as a table name.
        f_Find_FromOld = ""
        ' This scan is linear from the first entry, in constructor order, and it depends on the
        ' same table as f_Find_FromNew. The two directions are consistent only while each name
        ' appears in a single pair.
        With Me
            ' Here the element's old name is the key and its new name is the answer, the reverse
            ' of f_Find_FromNew.
            Dim info As MatchTableName
            ' Enumeration follows the order of the Add calls in the constructor. A pair added
            ' later by a caller is consulted only after all the built-in pairs.
            For Each info In Listテーブル名対照表
                ' The comparison is an exact whole-string match. For example,
                ' f_Find_FromOld("log") returns "K_log", and f_Find_FromOld("登録_部屋情報NewTBL")
                ' returns "M_登録情報_部屋". f_Find_FromOld("K_log") returns an empty string, because
                ' "K_log" exists only as a new name. Exit For keeps the first matching pair, so a
                ' duplicated old name resolves to whichever pair was added first.
                If iOldTableName = info._OldTableName Then
                    '一致の場合
                    f_Find_FromOld = info._NewTableName : Exit For
                End If
            Next
        End With
    End Function


    ''' <summary>
    ''' Builds a fresh list for each instance, so separate instances never share entries. Only
    ''' version 5 is recognised; any other value leaves the table Nothing. Every Add passes the old
    ''' name first and the new name second, matching MatchTableName's constructor. Swapping the
    ''' arguments would make the two find methods answer in the opposite direction. The HA_ pairs
    ''' map a name to itself, so lookups return them unchanged. The other pairs rename tables to
    ''' prefixed names, for example "制御_定数TBL" to "M_初期値情報". Adding a pair here makes it visible to
    ''' both lookups at once.
    ''' </summary>
    Public Sub New(ByVal iNewVersion As Integer)
        '予定マスター類は、機能追加がされる都度 テーブル名の変更があるので、Versionを考慮する事
        If 5 = iNewVersion Then
            '5.0版の新旧テーブル名称変換表
            Listテーブル名対照表 = New List(Of MatchTableName)

            'HA_イベント区分定義TBL
            Listテーブル名対照表.Add(New MatchTableName("HA_イベント区分定義TBL", "HA_イベント区分定義TBL"))
            'HA_グループ定義TBL
            Listテーブル名対照表.Add(New MatchTableName("HA_グループ定義TBL", "HA_グループ定義TBL"))
            'HA_サービス提供記録簿TBL
            Listテーブル名対照表.Add(New MatchTableName("HA_サービス提供記録簿TBL", "HA_サービス提供記録簿TBL"))
            'HA_ヘルパー休暇情報TBL
            Listテーブル名対照表.Add(New MatchTableName("HA_ヘルパー休暇情報TBL", "HA_ヘルパー休暇情報TBL"))
            'HA_現在ログ情報TBL
            Listテーブル名対照表.Add(New MatchTableName("HA_現在ログ情報TBL", "HA_現在ログ情報TBL"))
            'HA_個別賃金設定TBL
            Listテーブル名対照表.Add(New MatchTableName("HA_個別賃金設定TBL", "HA_個別賃金設定TBL"))
            'HA_交通費履歴TBL
            Listテーブル名対照表.Add(New MatchTableName("HA_交通費履歴TBL", "HA_交通費履歴TBL"))
            'HA_週月個人展開情報TBL
            Listテーブル名対照表.Add(New MatchTableName("HA_週月個人展開情報TBL", "HA_週月個人展開情報TBL"))
            'HA_他業務個別TBL
            Listテーブル名対照表.Add(New MatchTableName("HA_他業務個別TBL", "HA_他業務個別TBL"))
            'HA_他業務定義TBL
            Listテーブル名対照表.Add(New MatchTableName("HA_他業務定義TBL", "HA_他業務定義TBL"))
            'HA_地域定義TBL
            Listテーブル名対照表.Add(New MatchTableName("HA_地域定義TBL", "HA_地域定義TBL"))
            'HA_賃金詳細定義TBL
            Listテーブル名対照表.Add(New MatchTableName("HA_賃金詳細定義TBL", "HA_賃金詳細定義TBL"))
            'HA_訪問介護計画書TBL
            Listテーブル名対照表.Add(New MatchTableName("HA_訪問介護計画書TBL", "HA_訪問介護計画書TBL"))
            'HA_訪問介護計画書サービス詳細TBL
            Listテーブル名対照表.Add(New MatchTableName("HA_訪問介護計画書サービス詳細TBL", "HA_訪問介護計画書サービス詳細TBL"))
            'log
            '   K_log
            Listテーブル名対照表.Add(New MatchTableName("log", "K_log"))
            'プログラムアップロード用TBL
            '   K_アップロード
            Listテーブル名対照表.Add(New MatchTableName("プログラムアップロード用TBL", "K_アップロード"))
            'プログラムアップロード_常駐ソフト用TBL
            '   K_アップロード_常駐ソフト
            Listテーブル名対照表.Add(New MatchTableName("プログラムアップロード_常駐ソフト用TBL", "K_アップロード_常駐ソフト"))
            '管理情報
            '   K_管理情報
            Listテーブル名対照表.Add(New MatchTableName("管理情報", "K_管理情報"))
            '制御_定数TBL
            '   M_初期値情報
            Listテーブル名対照表.Add(New MatchTableName("制御_定数TBL", "M_初期値情報"))
            '文例設定TBL
            '   M_文例設定
            Listテーブル名対照表.Add(New MatchTableName("文例設定TBL", "M_文例設定"))
            'ヒストリ情報
            '   M_履歴
            Listテーブル名対照表.Add(New MatchTableName("ヒストリ情報", "M_履歴"))
            'ユーザー情報ファイル
            '   M_ログインユーザー情報
            Listテーブル名対照表.Add(New MatchTableName("ユーザー情報ファイル", "M_ログインユーザー情報"))
            '登録_サービス事業者TBL
            '   M_登録情報_サービス事業者
            Listテーブル名対照表.Add(New MatchTableName("登録_サービス事業者TBL", "M_登録情報_サービス事業者"))
            '登録_有料サービス情報TBL
            '   M_登録情報_居住サービス
            Listテーブル名対照表.Add(New MatchTableName("登録_有料サービス情報TBL", "M_登録情報_居住サービス"))
            '登録_自社TBL
            '   M_登録情報_自社
            Listテーブル名対照表.Add(New MatchTableName("登録_自社TBL", "M_登録情報_自社"))
            '登録_祝祭日情報TBL
            '   M_登録情報_祝祭日
            Listテーブル名対照表.Add(New MatchTableName("登録_祝祭日情報TBL", "M_登録情報_祝祭日"))
            '登録_職員TBL
            '   M_登録情報_職員
            Listテーブル名対照表.Add(New MatchTableName("登録_職員TBL", "M_登録情報_職員"))
            '登録_部屋情報NewTBL
            '   M_登録情報_部屋
            Listテーブル名対照表.Add(New MatchTableName("登録_部屋情報NewTBL", "M_登録情報_部屋"))
            '登録_福祉用具マスターTBL
            '   M_登録情報_福祉用具
            Listテーブル名対照表.Add(New MatchTableName("登録_福祉用具マスターTBL", "M_登録情報_福祉用具"))
            '登録_課金TBL
            '   M_登録情報_保険外サービス
            Listテーブル名対照表.Add(New MatchTableName("登録_課金TBL", "M_登録情報_保険外サービス"))
            '登録_保険者TBL
            '   M_登録情報_保険者
            Listテーブル名対照表.Add(New MatchTableName("登録_保険者TBL", "M_登録情報_保険者"))
            '利用者_個人TBL
            '   M_利用者_個人
            Listテーブル名対照表.Add(New MatchTableName("利用者_個人TBL", "M_利用者_個人"))
            '利用者_公費資格証明TBL
            '   M_利用者情報_公費
            Listテーブル名対照表.Add(New MatchTableName("利用者_公費資格証明TBL", "M_利用者情報_公費"))
            '利用者_公費資格証明_医療TBL
            '   M_利用者情報_公費_医療
            Listテーブル名対照表.Add(New MatchTableName("利用者_公費資格証明_医療TBL", "M_利用者情報_公費_医療"))
            '利用者_被保険者証TBL
            '   M_利用者情報_被保険者証
            Listテーブル名対照表.Add(New MatchTableName("利用者_被保険者証TBL", "M_利用者情報_被保険者証"))
            '利用者_被保険者証_医療TBL
            '   M_利用者情報_被保険者証_医療
            Listテーブル名対照表.Add(New MatchTableName("利用者_被保険者証_医療TBL", "M_利用者情報_被保険者証_医療"))
            'ガイドラインv4_メインTBL
            '   T_アセスメント_ガイドライン00_メイン
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインv4_メインTBL", "T_アセスメント_ガイドライン00_メイン"))
            'ガイドラインv4_フェースシートTBL
            '   T_アセスメント_ガイドライン01_フェイスシート
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインv4_フェースシートTBL", "T_アセスメント_ガイドライン01_フェイスシート"))
            'ガイドラインv4_家族状況TBL
            '   T_アセスメント_ガイドライン02_家族状況
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインv4_家族状況TBL", "T_アセスメント_ガイドライン02_家族状況"))
            'ガイドラインv4_サービス利用TBL
            '   T_アセスメント_ガイドライン03_サービス利用
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインv4_サービス利用TBL", "T_アセスメント_ガイドライン03_サービス利用"))
            'ガイドラインv4_住居の状況TBL
            '   T_アセスメント_ガイドライン04_住居の状況
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインv4_住居の状況TBL", "T_アセスメント_ガイドライン04_住居の状況"))
            'ガイドラインv4_健康状態TBL
            '   T_アセスメント_ガイドライン05_健康状態
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインv4_健康状態TBL", "T_アセスメント_ガイドライン05_健康状態"))
            'ガイドラインv4_基本動作TBL
            '   T_アセスメント_ガイドライン0601_基本動作
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインv4_基本動作TBL", "T_アセスメント_ガイドライン0601_基本動作"))
            'ガイドラインv4_生活機能TBL
            '   T_アセスメント_ガイドライン0602_生活機能
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインv4_生活機能TBL", "T_アセスメント_ガイドライン0602_生活機能"))
            'ガイドラインv4_認知精神TBL
            '   T_アセスメント_ガイドライン0603_認知精神
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインv4_認知精神TBL", "T_アセスメント_ガイドライン0603_認知精神"))
            'ガイドラインv4_社会生活力TBL
            '   T_アセスメント_ガイドライン0604_社会生活力
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインv4_社会生活力TBL", "T_アセスメント_ガイドライン0604_社会生活力"))
            'ガイドラインv4_医療健康TBL
            '   T_アセスメント_ガイドライン0605_医療健康
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインv4_医療健康TBL", "T_アセスメント_ガイドライン0605_医療健康"))
            'ガイドラインv4_全体のまとめ2TBL
            '   T_アセスメント_ガイドライン07_全体のまとめ
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインv4_全体のまとめ2TBL", "T_アセスメント_ガイドライン07_全体のまとめ"))
            'ガイドラインv4_一日の予定
            '   T_アセスメント_ガイドライン08_一日の予定
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインv4_一日の予定", "T_アセスメント_ガイドライン08_一日の予定"))

            '簡易アセスメントTBL
            '   T_アセスメント_簡易アセスメント
            Listテーブル名対照表.Add(New MatchTableName("簡易アセスメントTBL", "T_アセスメント_簡易アセスメント"))
            '包括的自立支援プログラム_ケアチェック表1_TBL
            '   T_アセスメント_包括的自立支援_チェック1
            Listテーブル名対照表.Add(New MatchTableName("包括的自立支援プログラム_ケアチェック表1_TBL", "T_アセスメント_包括的自立支援_チェック1"))
            '包括的自立支援プログラム_ケアチェック表2_TBL
            '   T_アセスメント_包括的自立支援_チェック2
            Listテーブル名対照表.Add(New MatchTableName("包括的自立支援プログラム_ケアチェック表2_TBL", "T_アセスメント_包括的自立支援_チェック2"))
            '包括的自立支援プログラム_ケアチェック表3_TBL
            '   T_アセスメント_包括的自立支援_チェック3
            Listテーブル名対照表.Add(New MatchTableName("包括的自立支援プログラム_ケアチェック表3_TBL", "T_アセスメント_包括的自立支援_チェック3"))
            '包括的自立支援プログラム_ケアチェック表4_TBL
            '   T_アセスメント_包括的自立支援_チェック4
            Listテーブル名対照表.Add(New MatchTableName("包括的自立支援プログラム_ケアチェック表4_TBL", "T_アセスメント_包括的自立支援_チェック4"))
            '包括的自立支援プログラム_ケアチェック表5_TBL
            '   T_アセスメント_包括的自立支援_チェック5
            Listテーブル名対照表.Add(New MatchTableName("包括的自立支援プログラム_ケアチェック表5_TBL", "T_アセスメント_包括的自立支援_チェック5"))
            '包括的自立支援プログラム_ケアチェック表6_TBL
            '   T_アセスメント_包括的自立支援_チェック6
            Listテーブル名対照表.Add(New MatchTableName("包括的自立支援プログラム_ケアチェック表6_TBL", "T_アセスメント_包括的自立支援_チェック6"))
            '包括的自立支援プログラム_ケアチェック表7_TBL
            '   T_アセスメント_包括的自立支援_チェック7
            Listテーブル名対照表.Add(New MatchTableName("包括的自立支援プログラム_ケアチェック表7_TBL", "T_アセスメント_包括的自立支援_チェック7"))
            '包括的自立支援プログラム_在宅医療の検討_TBL
            '   T_アセスメント_包括的自立支援_在宅医療の検討
            Listテーブル名対照表.Add(New MatchTableName("包括的自立支援プログラム_在宅医療の検討_TBL", "T_アセスメント_包括的自立支援_在宅医療の検討"))

            '居宅S計画1TBL
            '   T_サービス計画_居宅_計画書1
            Listテーブル名対照表.Add(New MatchTableName("居宅S計画1TBL", "T_サービス計画_居宅_計画書1"))
            '居宅S計画モニタリング・評価_基本TBL
            '   T_サービス計画_居宅_モニタリング評価_01基本
            Listテーブル名対照表.Add(New MatchTableName("居宅S計画モニタリング・評価_基本TBL", "T_サービス計画_居宅_モニタリング評価_01基本"))
            '居宅S計画モニタリング・評価_サービス詳細TBL
            '   T_サービス計画_居宅_モニタリング評価_02サービス詳細
            Listテーブル名対照表.Add(New MatchTableName("居宅S計画モニタリング・評価_サービス詳細TBL", "T_サービス計画_居宅_モニタリング評価_02サービス詳細"))
            '居宅S計画モニタリング・評価_評価詳細TBL
            '   T_サービス計画_居宅_モニタリング評価_03評価詳細
            Listテーブル名対照表.Add(New MatchTableName("居宅S計画モニタリング・評価_評価詳細TBL", "T_サービス計画_居宅_モニタリング評価_03評価詳細"))
            'リハビリテーション実施計画書TBL
            '   T_サービス計画_提供_リハビリ実施計画書
            Listテーブル名対照表.Add(New MatchTableName("リハビリテーション実施計画書TBL", "T_サービス計画_提供_リハビリ実施計画書"))
            '介護支援経過TBL
            '   T_サービス計画_介護支援経過
            Listテーブル名対照表.Add(New MatchTableName("介護支援経過TBL", "T_サービス計画_介護支援経過"))
            '提供サービス計画書_基本状況TBL
            '   T_サービス計画_提供_基本情報
            Listテーブル名対照表.Add(New MatchTableName("提供サービス計画書_基本状況TBL", "T_サービス計画_提供_基本情報"))
            '居宅S計画_基本調査TBL
            '   T_サービス計画_居宅_基本調査
            Listテーブル名対照表.Add(New MatchTableName("居宅S計画_基本調査TBL", "T_サービス計画_居宅_基本調査"))
            '居宅S計画2TBL
            '   T_サービス計画_居宅_計画書2
            Listテーブル名対照表.Add(New MatchTableName("居宅S計画2TBL", "T_サービス計画_居宅_計画書2"))
            '居宅S計画3TBL
            '   T_サービス計画_居宅_週間計画表_01基本
            Listテーブル名対照表.Add(New MatchTableName("居宅S計画3TBL", "T_サービス計画_居宅_週間計画表_01基本"))
            '居宅S計画週間TBL
            '   T_サービス計画_居宅_週間計画表_02スケジュール
            Listテーブル名対照表.Add(New MatchTableName("居宅S計画週間TBL", "T_サービス計画_居宅_週間計画表_02スケジュール"))
            '居宅S計画5_基本TBL
            '   T_サービス計画_居宅_照会内容_01基本
            Listテーブル名対照表.Add(New MatchTableName("居宅S計画5_基本TBL", "T_サービス計画_居宅_照会内容_01基本"))
            '居宅S計画5_詳細TBL
            '   T_サービス計画_居宅_照会内容_02詳細
            Listテーブル名対照表.Add(New MatchTableName("居宅S計画5_詳細TBL", "T_サービス計画_居宅_照会内容_02詳細"))
            '居宅S計画4TBL
            '   T_サービス計画_居宅_担当者会議
            Listテーブル名対照表.Add(New MatchTableName("居宅S計画4TBL", "T_サービス計画_居宅_担当者会議"))
            '通所介護計画書TBL
            '   T_サービス計画_提供_通所介護計画書01_基本
            Listテーブル名対照表.Add(New MatchTableName("通所介護計画書TBL", "T_サービス計画_提供_通所介護計画書01_基本"))
            '通所介護計画書_援助目標TBL
            '   T_サービス計画_提供_通所介護計画書02_援助目標
            Listテーブル名対照表.Add(New MatchTableName("通所介護計画書_援助目標TBL", "T_サービス計画_提供_通所介護計画書02_援助目標"))
            '通所介護計画書_援助内容TBL
            '   T_サービス計画_提供_通所介護計画書03_援助内容
            Listテーブル名対照表.Add(New MatchTableName("通所介護計画書_援助内容TBL", "T_サービス計画_提供_通所介護計画書03_援助内容"))
            '訪問介護計画書TBL
            '   T_サービス計画_提供_訪問介護計画書
            Listテーブル名対照表.Add(New MatchTableName("訪問介護計画書TBL", "T_サービス計画_提供_訪問介護計画書"))
            '訪問看護記録書ⅠTBL
            '   T_サービス計画_提供_訪問看護記録書Ⅰ
            Listテーブル名対照表.Add(New MatchTableName("訪問看護記録書ⅠTBL", "T_サービス計画_提供_訪問看護記録書Ⅰ"))
            '訪問看護記録書Ⅰ_公費TBL
            '   T_サービス計画_提供_訪問看護記録書Ⅰ_公費
            Listテーブル名対照表.Add(New MatchTableName("訪問看護記録書Ⅰ_公費TBL", "T_サービス計画_提供_訪問看護記録書Ⅰ_公費"))
            '訪問看護記録書ⅡTBL
            '   T_サービス計画_提供_訪問看護記録書Ⅱ
            Listテーブル名対照表.Add(New MatchTableName("訪問看護記録書ⅡTBL", "T_サービス計画_提供_訪問看護記録書Ⅱ"))
            '訪問看護計画書TBL
            '   T_サービス計画_提供_訪問看護計画書
            Listテーブル名対照表.Add(New MatchTableName("訪問看護計画書TBL", "T_サービス計画_提供_訪問看護計画書"))
            '訪問看護計画書_問題点解決策TBL
            '   T_サービス計画_提供_訪問看護計画書_問題点解決策
            Listテーブル名対照表.Add(New MatchTableName("訪問看護計画書_問題点解決策TBL", "T_サービス計画_提供_訪問看護計画書_問題点解決策"))
            '訪問看護指示書TBL
            '   T_サービス計画_提供_訪問看護指示書
            Listテーブル名対照表.Add(New MatchTableName("訪問看護指示書TBL", "T_サービス計画_提供_訪問看護指示書"))
            '訪問看護指示書_薬剤TBL
            '   T_サービス計画_提供_訪問看護指示書_薬剤
            Listテーブル名対照表.Add(New MatchTableName("訪問看護指示書_薬剤TBL", "T_サービス計画_提供_訪問看護指示書_薬剤"))
            '訪問看護情報提供書TBL
            '   T_サービス計画_提供_訪問看護情報提供書
            Listテーブル名対照表.Add(New MatchTableName("訪問看護情報提供書TBL", "T_サービス計画_提供_訪問看護情報提供書"))
            '訪問看護報告書TBL
            '   T_サービス計画_提供_訪問看護報告書
            Listテーブル名対照表.Add(New MatchTableName("訪問看護報告書TBL", "T_サービス計画_提供_訪問看護報告書"))
            '予防_居宅S計画8_基本TBL
            '   T_サービス計画_予防_サービス評価表01_基本
            Listテーブル名対照表.Add(New MatchTableName("予防_居宅S計画8_基本TBL", "T_サービス計画_予防_サービス評価表01_基本"))
            '予防_居宅S計画8_詳細TBL
            '   T_サービス計画_予防_サービス評価表02_詳細
            Listテーブル名対照表.Add(New MatchTableName("予防_居宅S計画8_詳細TBL", "T_サービス計画_予防_サービス評価表02_詳細"))
            '予防_居宅S計画3TBL
            '   T_サービス計画_予防_基本チェックリスト
            Listテーブル名対照表.Add(New MatchTableName("予防_居宅S計画3TBL", "T_サービス計画_予防_基本チェックリスト"))
            '予防_居宅S計画1TBL
            '   T_サービス計画_予防_基本情報1
            Listテーブル名対照表.Add(New MatchTableName("予防_居宅S計画1TBL", "T_サービス計画_予防_基本情報1"))
            '予防_居宅S計画2TBL
            '   T_サービス計画_予防_基本情報2
            Listテーブル名対照表.Add(New MatchTableName("予防_居宅S計画2TBL", "T_サービス計画_予防_基本情報2"))
            '予防_支援計画表_基本TBL
            '   T_サービス計画_予防_支援計画表01_基本
            Listテーブル名対照表.Add(New MatchTableName("予防_支援計画表_基本TBL", "T_サービス計画_予防_支援計画表01_基本"))
            '予防_支援計画表_アセスメント詳細TBL
            '   T_サービス計画_予防_支援計画表02_詳細_アセスメント
            Listテーブル名対照表.Add(New MatchTableName("予防_支援計画表_アセスメント詳細TBL", "T_サービス計画_予防_支援計画表02_詳細_アセスメント"))
            '予防_支援計画表_ポイント詳細TBL
            '   T_サービス計画_予防_支援計画表03_詳細_ポイント
            Listテーブル名対照表.Add(New MatchTableName("予防_支援計画表_ポイント詳細TBL", "T_サービス計画_予防_支援計画表03_詳細_ポイント"))
            '予防_支援計画表_目標詳細TBL
            '   T_サービス計画_予防_支援計画表04_詳細_目標
            Listテーブル名対照表.Add(New MatchTableName("予防_支援計画表_目標詳細TBL", "T_サービス計画_予防_支援計画表04_詳細_目標"))
            '予防_居宅S計画週間_基本TBL
            '   T_サービス計画_予防_週間計画表01_基本
            Listテーブル名対照表.Add(New MatchTableName("予防_居宅S計画週間_基本TBL", "T_サービス計画_予防_週間計画表01_基本"))
            '予防_居宅S計画週間TBL
            '   T_サービス計画_予防_週間計画表02_スケジュール
            Listテーブル名対照表.Add(New MatchTableName("予防_居宅S計画週間TBL", "T_サービス計画_予防_週間計画表02_スケジュール"))
            '提供サービス計画書_利用者状況1_TBL
            '   T_サービス計画_提供_利用者状況記録1
            Listテーブル名対照表.Add(New MatchTableName("提供サービス計画書_利用者状況1_TBL", "T_サービス計画_提供_利用者状況記録1"))
            '提供サービス計画書_利用者状況2_TBL
            '   T_サービス計画_提供_利用者状況記録2
            Listテーブル名対照表.Add(New MatchTableName("提供サービス計画書_利用者状況2_TBL", "T_サービス計画_提供_利用者状況記録2"))
            '提供サービス計画書_利用者状況3_TBL
            '   T_サービス計画_提供_利用者状況記録3
            Listテーブル名対照表.Add(New MatchTableName("提供サービス計画書_利用者状況3_TBL", "T_サービス計画_提供_利用者状況記録3"))
            'サービス利用申し込みTBL
            '   T_サービス計画_居宅_サービス利用申込み
            Listテーブル名対照表.Add(New MatchTableName("サービス利用申し込みTBL", "T_サービス計画_居宅_サービス利用申込み"))
            '居宅療養管理指導記録簿TBL
            '   T_サービス計画_療養管理_薬剤師_管理指導記録簿
            Listテーブル名対照表.Add(New MatchTableName("居宅療養管理指導記録簿TBL", "T_サービス計画_療養管理_薬剤師_管理指導記録簿"))
            '居宅療養計画書_基本情報TBL
            '   T_サービス計画_療養管理_薬剤師_計画書_基本情報
            Listテーブル名対照表.Add(New MatchTableName("居宅療養計画書_基本情報TBL", "T_サービス計画_療養管理_薬剤師_計画書_基本情報"))
            '在宅医療計画書TBL
            '   T_サービス計画_療養管理_病院_在宅医療計画書
            Listテーブル名対照表.Add(New MatchTableName("在宅医療計画書TBL", "T_サービス計画_療養管理_病院_在宅医療計画書"))
            '支援向け診療情報提供書TBL
            '   T_サービス計画_療養管理_病院_支援向け診療情報提供書
            Listテーブル名対照表.Add(New MatchTableName("支援向け診療情報提供書TBL", "T_サービス計画_療養管理_病院_支援向け診療情報提供書"))
            '居宅療養_訪問記録簿TBL
            '   T_サービス計画_療養管理_薬剤師_訪問記録簿
            Listテーブル名対照表.Add(New MatchTableName("居宅療養_訪問記録簿TBL", "T_サービス計画_療養管理_薬剤師_訪問記録簿"))
            '薬学的管理指導計画書TBL
            '   T_サービス計画_療養管理_薬剤師_薬学的管理指導計画書
            Listテーブル名対照表.Add(New MatchTableName("薬学的管理指導計画書TBL", "T_サービス計画_療養管理_薬剤師_薬学的管理指導計画書"))
            '薬学的管理指導報告書TBL
            '   T_サービス計画_療養管理_薬剤師_薬学的管理指導報告書
            Listテーブル名対照表.Add(New MatchTableName("薬学的管理指導報告書TBL", "T_サービス計画_療養管理_薬剤師_薬学的管理指導報告書"))
            '主治医意見書TBL
            '   T_サービス計画_療養管理_病院_主治医意見書
            Listテーブル名対照表.Add(New MatchTableName("主治医意見書TBL", "T_サービス計画_療養管理_病院_主治医意見書"))
            '診療情報提供書TBL
            '   T_サービス計画_療養管理_薬剤師_診療情報提供書
            Listテーブル名対照表.Add(New MatchTableName("診療情報提供書TBL", "T_サービス計画_療養管理_薬剤師_診療情報提供書"))
            '連絡票TBL
            '   T_日常業務_FAX連絡票
            Listテーブル名対照表.Add(New MatchTableName("連絡票TBL", "T_日常業務_FAX連絡票"))
            '施設_苦情処理TBL
            '   Z_日常業務_苦情処理
            Listテーブル名対照表.Add(New MatchTableName("施設_苦情処理TBL", "Z_日常業務_苦情処理"))
            '予定表TBL('担当者予定[予定表]
            '   T_日常業務_予定表
            Listテーブル名対照表.Add(New MatchTableName("予定表TBL", "T_日常業務_予定表"))
            'バイナリ管理TBL
            '   T_バイナリ
            Listテーブル名対照表.Add(New MatchTableName("バイナリ管理TBL", "T_バイナリ"))
            '施設_食事摂取状況
            '   T_日常業務_食事摂取記録
            Listテーブル名対照表.Add(New MatchTableName("施設_食事摂取状況", "T_日常業務_食事摂取記録"))
            '登録_予約情報TBL
            '   T_入居管理_入居期間管理_部屋予約情報
            Listテーブル名対照表.Add(New MatchTableName("登録_予約情報TBL", "T_入居管理_入居期間管理_部屋予約情報"))
            '実績_事象TBL
            '   T_実績管理_月単位_加減算情報
            Listテーブル名対照表.Add(New MatchTableName("実績_事象TBL", "T_実績管理_月単位_加減算情報"))
            '実績_メインTBL
            '   T_実績管理_月単位情報
            Listテーブル名対照表.Add(New MatchTableName("実績_メインTBL", "T_実績管理_月単位情報"))
            '医療_月間スケジュール_実績TBL
            '   T_実績管理_医療_月間
            Listテーブル名対照表.Add(New MatchTableName("医療_月間スケジュール_実績TBL", "T_実績管理_医療_月間"))
            '医療_月単位情報_実績TBL
            '   T_実績管理_医療_月単位情報
            Listテーブル名対照表.Add(New MatchTableName("医療_月単位情報_実績TBL", "T_実績管理_医療_月単位情報"))
            '有料サービス_割当てTBL
            '   T_実績管理_居住サービス割当
            Listテーブル名対照表.Add(New MatchTableName("有料サービス_割当てTBL", "T_実績管理_居住サービス割当"))
            '実績_居宅月間TBL
            '   T_実績管理_居宅_月間
            Listテーブル名対照表.Add(New MatchTableName("実績_居宅月間TBL", "T_実績管理_居宅_月間"))
            '実績_単位数管理TBL
            '   T_実績管理_単位数管理
            Listテーブル名対照表.Add(New MatchTableName("実績_単位数管理TBL", "T_実績管理_単位数管理"))
            '請求_履歴一覧TBL
            '   T_請求管理_請求履歴一覧
            Listテーブル名対照表.Add(New MatchTableName("請求_履歴一覧TBL", "T_請求管理_請求履歴一覧"))
            '請求手順_定義TBL
            '   T_請求管理_請求手順_定義
            Listテーブル名対照表.Add(New MatchTableName("請求手順_定義TBL", "T_請求管理_請求手順_定義"))
            '請求手順_利用者別TBL
            '   T_請求管理_請求手順_利用者別
            Listテーブル名対照表.Add(New MatchTableName("請求手順_利用者別TBL", "T_請求管理_請求手順_利用者別"))
            '利用者_New未収金管理TBL
            '   T_請求管理_売掛入金管理
            Listテーブル名対照表.Add(New MatchTableName("利用者_New未収金管理TBL", "T_請求管理_売掛入金管理"))
            'バイタル記録TBL
            '   T_日常業務_バイタル
            Listテーブル名対照表.Add(New MatchTableName("バイタル記録TBL", "T_日常業務_バイタル"))
            '登録_外出外泊情報TBL
            '   T_日常業務_外出外泊
            Listテーブル名対照表.Add(New MatchTableName("登録_外出外泊情報TBL", "T_日常業務_外出外泊"))
            '簡易メールグループTBL
            '   T_日常業務_簡易メールグループ
            Listテーブル名対照表.Add(New MatchTableName("簡易メールグループTBL", "T_日常業務_簡易メールグループ"))
            '簡易メール情報TBL
            '   T_日常業務_簡易メール情報
            Listテーブル名対照表.Add(New MatchTableName("簡易メール情報TBL", "T_日常業務_簡易メール情報"))
            '日常業務_日誌_基本TBL
            '   T_日常業務_業務日誌_基本
            Listテーブル名対照表.Add(New MatchTableName("日常業務_日誌_基本TBL", "T_日常業務_業務日誌_基本"))
            '日常業務_日誌_詳細TBL
            '   T_日常業務_業務日誌_詳細
            Listテーブル名対照表.Add(New MatchTableName("日常業務_日誌_詳細TBL", "T_日常業務_業務日誌_詳細"))
            '入浴記録TBL
            '   T_日常業務_入浴記録
            Listテーブル名対照表.Add(New MatchTableName("入浴記録TBL", "T_日常業務_入浴記録"))
            '排泄管理TBL
            '   T_日常業務_排泄記録
            Listテーブル名対照表.Add(New MatchTableName("排泄管理TBL", "T_日常業務_排泄記録"))
            '日常_報告連絡TBL
            '   T_日常業務_報告連絡
            Listテーブル名対照表.Add(New MatchTableName("日常_報告連絡TBL", "T_日常業務_報告連絡"))
            '施設_問合せTBL
            '   T_入居管理_問合せ
            Listテーブル名対照表.Add(New MatchTableName("施設_問合せTBL", "T_入居管理_問合せ"))
            'プラン_居宅月間TBL
            '   T_予定管理_居宅月間
            Listテーブル名対照表.Add(New MatchTableName("プラン_居宅月間TBL", "T_予定管理_居宅月間"))
            'プラン_居宅週間TBL
            '   T_予定管理_居宅週間
            Listテーブル名対照表.Add(New MatchTableName("プラン_居宅週間TBL", "T_予定管理_居宅週間"))
            'プラン_メインTBL
            '   T_予定管理_月単位情報
            Listテーブル名対照表.Add(New MatchTableName("プラン_メインTBL", "T_予定管理_月単位情報"))
            '医療_月間スケジュール_予定TBL
            '   T_予定管理_医療_月間
            Listテーブル名対照表.Add(New MatchTableName("医療_月間スケジュール_予定TBL", "T_予定管理_医療_月間"))
            '医療_月単位情報_予定TBL
            '   T_予定管理_医療_月単位情報
            Listテーブル名対照表.Add(New MatchTableName("医療_月単位情報_予定TBL", "T_予定管理_医療_月単位情報"))
            '医療_週間スケジュールTBL
            '   T_予定管理_医療_週間
            Listテーブル名対照表.Add(New MatchTableName("医療_週間スケジュールTBL", "T_予定管理_医療_週間"))
            '計画_単位数管理TBL
            '   T_予定管理_単位数管理
            Listテーブル名対照表.Add(New MatchTableName("計画_単位数管理TBL", "T_予定管理_単位数管理"))

            '利用者_注意事項TBL
            '   T_利用者情報_注意事項
            Listテーブル名対照表.Add(New MatchTableName("利用者_注意事項TBL", "T_利用者情報_注意事項"))
            '認定調査票TBL
            '   T_利用者情報_認定調査票
            Listテーブル名対照表.Add(New MatchTableName("認定調査票TBL", "T_利用者情報_認定調査票"))
            '利用者_負担額TBL
            '   T_利用者情報_負担額
            Listテーブル名対照表.Add(New MatchTableName("利用者_負担額TBL", "T_利用者情報_負担額"))

            'ガイドラインTBL
            '   Z_アセスメント_ガイドライン
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインTBL", "Z_アセスメント_ガイドライン"))
            'ガイドラインv4_医師の意見TBL
            '   Z_アセスメント_ガイドラインv4_医師の意見
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインv4_医師の意見TBL", "Z_アセスメント_ガイドラインv4_医師の意見"))
            'ガイドラインv4_全体のまとめTBL
            '   Z_アセスメント_ガイドラインv4_全体のまとめ
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインv4_全体のまとめTBL", "Z_アセスメント_ガイドラインv4_全体のまとめ"))
            'ガイドラインv4_全体のまとめサブTBL
            '   Z_アセスメント_ガイドラインv4_全体のまとめ_サブ
            Listテーブル名対照表.Add(New MatchTableName("ガイドラインv4_全体のまとめサブTBL", "Z_アセスメント_ガイドラインv4_全体のまとめ_サブ"))
            '包括的自立支援プログラム01_TBL
            '   Z_アセスメント_包括的自立支援_01
            Listテーブル名対照表.Add(New MatchTableName("包括的自立支援プログラム01_TBL", "Z_アセスメント_包括的自立支援_01"))
            '包括的自立支援プログラム02_TBL
            '   Z_アセスメント_包括的自立支援_02
            Listテーブル名対照表.Add(New MatchTableName("包括的自立支援プログラム02_TBL", "Z_アセスメント_包括的自立支援_02"))
            'プログラムアップロード_施設系用TBL
            '   Z_アップロード_施設系
            Listテーブル名対照表.Add(New MatchTableName("プログラムアップロード_施設系用TBL", "Z_アップロード_施設系"))
            'サービス計画_基準TBL
            '   Z_サービス計画_サービス計画_基準
            Listテーブル名対照表.Add(New MatchTableName("サービス計画_基準TBL", "Z_サービス計画_サービス計画_基準"))
            '計画書_医師からの指示TBL
            '   Z_サービス計画_医師からの指示
            Listテーブル名対照表.Add(New MatchTableName("計画書_医師からの指示TBL", "Z_サービス計画_医師からの指示"))
            '栄養ケア計画_アセスメント1TBL
            '   Z_サービス計画_栄養ケア計画_アセスメント1
            Listテーブル名対照表.Add(New MatchTableName("栄養ケア計画_アセスメント1TBL", "Z_サービス計画_栄養ケア計画_アセスメント1"))
            '栄養ケア計画_アセスメント2TBL
            '   Z_サービス計画_栄養ケア計画_アセスメント2
            Listテーブル名対照表.Add(New MatchTableName("栄養ケア計画_アセスメント2TBL", "Z_サービス計画_栄養ケア計画_アセスメント2"))
            '栄養ケア計画_スクリーニングTBL
            '   Z_サービス計画_栄養ケア計画_スクリーニング
            Listテーブル名対照表.Add(New MatchTableName("栄養ケア計画_スクリーニングTBL", "Z_サービス計画_栄養ケア計画_スクリーニング"))
            '栄養ケア計画_モニタリングTBL
            '   Z_サービス計画_栄養ケア計画_モニタリング
            Listテーブル名対照表.Add(New MatchTableName("栄養ケア計画_モニタリングTBL", "Z_サービス計画_栄養ケア計画_モニタリング"))
            '栄養ケア計画_モニタリング_行TBL
            '   Z_サービス計画_栄養ケア計画_モニタリング_行
            Listテーブル名対照表.Add(New MatchTableName("栄養ケア計画_モニタリング_行TBL", "Z_サービス計画_栄養ケア計画_モニタリング_行"))
            '栄養ケア計画_計画書TBL
            '   Z_サービス計画_栄養ケア計画_計画書
            Listテーブル名対照表.Add(New MatchTableName("栄養ケア計画_計画書TBL", "Z_サービス計画_栄養ケア計画_計画書"))
            '栄養ケア計画_計画書_行TBL
            '   Z_サービス計画_栄養ケア計画_計画書_行
            Listテーブル名対照表.Add(New MatchTableName("栄養ケア計画_計画書_行TBL", "Z_サービス計画_栄養ケア計画_計画書_行"))
            '居宅S計画_時間割TBL
            '   Z_サービス計画_居宅_時間割
            Listテーブル名対照表.Add(New MatchTableName("居宅S計画_時間割TBL", "Z_サービス計画_居宅_時間割"))
            '居宅S計画3_日課TBL
            '   Z_サービス計画_居宅3_日課
            Listテーブル名対照表.Add(New MatchTableName("居宅S計画3_日課TBL", "Z_サービス計画_居宅3_日課"))
            '居宅S計画6TBL
            '   Z_サービス計画_居宅6
            Listテーブル名対照表.Add(New MatchTableName("居宅S計画6TBL", "Z_サービス計画_居宅6"))
            '提供サービス計画書_経過記録_基本TBL
            '   Z_サービス計画_経過記録_基本
            Listテーブル名対照表.Add(New MatchTableName("提供サービス計画書_経過記録_基本TBL", "Z_サービス計画_経過記録_基本"))
            '提供サービス計画書_経過記録_詳細TBL
            '   Z_サービス計画_経過記録_詳細
            Listテーブル名対照表.Add(New MatchTableName("提供サービス計画書_経過記録_詳細TBL", "Z_サービス計画_経過記録_詳細"))
            '計画書_説明同意TBL
            '   Z_サービス計画_説明同意
            Listテーブル名対照表.Add(New MatchTableName("計画書_説明同意TBL", "Z_サービス計画_説明同意"))
            '予防_居宅S計画4TBL
            '   Z_サービス計画_予防_居宅4
            Listテーブル名対照表.Add(New MatchTableName("予防_居宅S計画4TBL", "Z_サービス計画_予防_居宅4"))
            '予防_居宅S計画5_基本TBL
            '   Z_サービス計画_予防_居宅5_基本
            Listテーブル名対照表.Add(New MatchTableName("予防_居宅S計画5_基本TBL", "Z_サービス計画_予防_居宅5_基本"))
            '予防_居宅S計画5_詳細TBL
            '   Z_サービス計画_予防_居宅5_詳細
            Listテーブル名対照表.Add(New MatchTableName("予防_居宅S計画5_詳細TBL", "Z_サービス計画_予防_居宅5_詳細"))
            '予防_居宅S計画6_基本TBL
            '   Z_サービス計画_予防_居宅6_基本
            Listテーブル名対照表.Add(New MatchTableName("予防_居宅S計画6_基本TBL", "Z_サービス計画_予防_居宅6_基本"))
            '予防_居宅S計画6_詳細TBL
            '   Z_サービス計画_予防_居宅6_詳細
            Listテーブル名対照表.Add(New MatchTableName("予防_居宅S計画6_詳細TBL", "Z_サービス計画_予防_居宅6_詳細"))
            '予防_居宅S計画7TBL
            '   Z_サービス計画_予防_居宅7
            Listテーブル名対照表.Add(New MatchTableName("予防_居宅S計画7TBL", "Z_サービス計画_予防_居宅7"))
            '施設_判定会議事録TBL
            '   Z_居住管理_判定会議事録
            Listテーブル名対照表.Add(New MatchTableName("施設_判定会議事録TBL", "Z_居住管理_判定会議事録"))
            '施設_判定会前_職務別意見TBL
            '   Z_居住管理_判定会前_職務別意見
            Listテーブル名対照表.Add(New MatchTableName("施設_判定会前_職務別意見TBL", "Z_居住管理_判定会前_職務別意見"))
            '施設_利用申込みTBL
            '   Z_居住管理_利用申込み
            Listテーブル名対照表.Add(New MatchTableName("施設_利用申込みTBL", "Z_居住管理_利用申込み"))
            '施設_食事管理情報
            '   Z_健康管理_食事管理情報
            Listテーブル名対照表.Add(New MatchTableName("施設_食事管理情報", "Z_健康管理_食事管理情報"))

            '単位数管理_試算TBL
            '   Z_実績管理_単位数管理_試算
            Listテーブル名対照表.Add(New MatchTableName("単位数管理_試算TBL", "Z_実績管理_単位数管理_試算"))
            '単位数管理_実績TBL
            '   Z_実績管理_単位数管理_実績
            Listテーブル名対照表.Add(New MatchTableName("単位数管理_実績TBL", "Z_実績管理_単位数管理_実績"))
            '単位数管理_予定TBL
            '   Z_実績管理_単位数管理_予定
            Listテーブル名対照表.Add(New MatchTableName("単位数管理_予定TBL", "Z_実績管理_単位数管理_予定"))

            '担当者_スケジュールリングTBL
            '   Z_日常業務_担当者_スケジュールリング
            Listテーブル名対照表.Add(New MatchTableName("担当者_スケジュールリングTBL", "Z_日常業務_担当者_スケジュールリング"))
            '担当職員_実績TBL
            '   Z_日常業務_担当職員_実績
            Listテーブル名対照表.Add(New MatchTableName("担当職員_実績TBL", "Z_日常業務_担当職員_実績"))
            '緊急時治療管理_摘要履歴TBL
            '   Z_予定管理_月間個人予定_緊急時治療管理_適用履歴
            Listテーブル名対照表.Add(New MatchTableName("緊急時治療管理_摘要履歴TBL", "Z_予定管理_月間個人予定_緊急時治療管理_適用履歴"))
            '利用者_月単位_試算TBL
            '   Z_予定管理_月間個人予定_月単位_試算
            Listテーブル名対照表.Add(New MatchTableName("利用者_月単位_試算TBL", "Z_予定管理_月間個人予定_月単位_試算"))
            '利用者_月単位_実績TBL
            '   Z_予定管理_月間個人予定_月単位_実績
            Listテーブル名対照表.Add(New MatchTableName("利用者_月単位_実績TBL", "Z_予定管理_月間個人予定_月単位_実績"))
            '利用者_月単位_予定TBL
            '   Z_予定管理_月間個人予定_月単位_予定
            Listテーブル名対照表.Add(New MatchTableName("利用者_月単位_予定TBL", "Z_予定管理_月間個人予定_月単位_予定"))
            '提供票_月間TBL
            '   Z_予定管理_提供票_月間
            Listテーブル名対照表.Add(New MatchTableName("提供票_月間TBL", "Z_予定管理_提供票_月間"))
            '提供票_月間_試算TBL
            '   Z_予定管理_提供票_月間_試算
            Listテーブル名対照表.Add(New MatchTableName("提供票_月間_試算TBL", "Z_予定管理_提供票_月間_試算"))
        End If
    End Sub

End Class
