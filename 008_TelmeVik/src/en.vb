''' <summary>
''' Holds the shared constants and enums of the program, plus two helpers that turn an enum value
''' into text and back. enumToString writes a member as "number.name" or as the bare name, and
''' StringToenum reads either form back; the pair round-trips only when both are called with the
''' same Is数値付き flag. Many enums number their members implicitly from 0 in declaration order, so
''' inserting or reordering a member changes the integer value of every later member. Several enums
''' repeat the same service kind codes under other names and depend on those codes being equal when
''' a value is cast from one type to another. The two nested MustInherit classes hold nothing but
''' string constants.
''' </summary>
Public Class en
    ''' <summary>
    ''' The two WHERE fragments test the same column, one with IS NULL and one with IS NOT NULL, so
    ''' the rows they select never overlap and together they cover every row.
    ''' </summary>
    Public Const 居住サービス_SQL_展開時削除対象 As String = "ケア記録分類 IS NULL"
    Public Const 居住サービス_SQL_課金記録 As String = "ケア記録分類 IS NOT NULL"

    ''' <summary>
    ''' With Is数値付き True the result is the integer value, a dot, then the member name: サービス種類.訪問介護
    ''' gives "11.訪問介護", and with False it gives "訪問介護". Parse of ToString recovers the same value
    ''' so that CInt can read its number. For a value that matches no member, such as CType(1,
    ''' サービス種類), GetName returns Nothing, which concatenates as empty and gives "1.". Where several
    ''' names share one value, as in 保険分と公費分, which of them is returned is not fixed.
    ''' </summary>
    Public Shared Function enumToString(ByVal en As [Enum], Optional ByVal Is数値付き As Boolean = True) As String
        If Is数値付き Then
            Return CInt([Enum].Parse(en.GetType, en.ToString)) & "." & [Enum].GetName(en.GetType, en)
        Else
            Return [Enum].GetName(en.GetType, en)
        End If
    End Function

    ''' <summary>
    ''' With Is数値付き True everything up to and including the first dot is dropped, so "11.訪問介護"
    ''' becomes "訪問介護" and parses to サービス種類.訪問介護. With no dot, IndexOf gives -1, the cut starts at 0
    ''' and the whole string is kept. Enum.Parse also accepts a plain number, so "11" yields the
    ''' same member. An unknown or differently cased name makes Enum.Parse throw an
    ''' ArgumentException.
    ''' </summary>
    Public Shared Function StringToenum(Of T)(ByVal Str As String, Optional ByVal Is数値付き As Boolean = True) As T
        Dim sTemp As String = Str
        ' Substring is called on Str, so Str must not be Nothing when Is数値付き is True.
        If Is数値付き Then sTemp = Str.Substring(Str.IndexOf(".") + 1)
        Return [Enum].Parse(GetType(T), sTemp)
    End Function

    ''' <summary>
    ''' Members take 0 to 8 in declaration order: 保険分 is 0, 公費1 is 1, 公費1と公費2と公費3 is 7 and 実サービス回数用
    ''' is 8. The three names after the summary are aliases of 8, so enumToString on any of them may
    ''' return any of those four names.
    ''' </summary>
    Public Enum 保険分と公費分
        保険分
        公費1
        公費2
        公費3
        公費1と公費2
        公費1と公費3
        公費2と公費3
        公費1と公費2と公費3
        実サービス回数用
        ''' <summary>Loop ends: the per-payer arrays have slots 0 to 8, so loops run up to the last slot.</summary>
        Max_ENum = 実サービス回数用
        合計 = 実サービス回数用
        公費４ = 実サービス回数用
    End Enum

    Public Enum 公費情報取得タイプ
        タイトル
        制度キー
    End Enum

    ''' <summary>
    ''' 月単位 and 日単位_全利用者 are both "1", so comparing the string alone cannot tell those two IDs
    ''' apart.
    ''' </summary>
    Public MustInherit Class 居住サービス_設定画面ID
        Public Const 月単位 As String = "1"
        Public Const 日単位_全利用者 As String = "1"
        Public Const 日単位_利用者 As String = "2"
    End Class

    ''' <summary>
    ''' 支援 is "43", the same number as サービス種類.居宅介護支援, while 提供 and 居住 are plain words, so a value
    ''' from this set is not always numeric.
    ''' </summary>
    Public MustInherit Class 経過記録_サービス名称
        Public Const 支援 As String = "43"
        Public Const 提供 As String = "提供"
        Public Const 居住 As String = "居住"
    End Class

    'ソート記号を表す定数
    Public Enum [ソート順]
        昇順
        降順
    End Enum

    ''' <summary>
    ''' Values run 0 to 3. 計画書と週間と月間プラン (2) covers what the first two options load, yet it is its
    ''' own value and not a bitwise combination of 0 and 1.
    ''' </summary>
    Public Enum DB読込み_オプション
        計画書と週間プランのみ
        月間プランのみ
        計画書と週間と月間プラン
        月間実績のみ
    End Enum

    Public Enum プラン_状態
        暫定または確定
        試算
    End Enum

    ''' <summary>
    ''' 実績 is 0, so an unassigned variable of this type means 実績.
    ''' </summary>
    Public Enum プランまたは実績
        実績
        プラン
    End Enum

    ''' <summary>
    ''' なし is 0, so an unset value means no confirmation method.
    ''' </summary>
    Public Enum プランの確定方法
        なし
        内容が異なるもののみ更新
        実績を変更せずに確定のみ
        プランから実績を再作成
        実績からプランを再作成
    End Enum

    ''' <summary>
    ''' Five transitions, 0 to 4, each naming its start and end state.
    ''' </summary>
    Public Enum プラン状態の遷移
        暫定のまま
        暫定から確定
        確定から暫定
        暫定から試算
        試算から暫定
    End Enum

    Public Enum ソートタイプ
        ソート_提供票
        ソート_別表
    End Enum

    Public Enum ソート_請求_基本
        画面表示用_時間順_短期系_用具_特地加算
        印刷用_事業所別_時間順_短期系_用具_特地加算
        実績報告用_印刷_サービス種類_事業所_時間順
    End Enum

    Public Enum サービス名称_情報取得
        ツールチップ用の情報
        施設区分または資格者区分
        要介護度
    End Enum

    Public Enum PanelType
        凹み
        浮上り
    End Enum

    Public Enum フィールド名_変換モード
        特殊文字からVB文字へ変換
        VB文字から特殊文字へ変換
    End Enum

    '被保険者証の発行された保険者の種類
    Public Enum 介護と医療
        両方
        介護のみ
        医療のみ
        未定義
    End Enum

    ''' <summary>
    ''' 未定義 is 0, the default of an unset value; the record kinds follow from 1 (経過記録) to 7 (機能訓練記録)
    ''' in declaration order.
    ''' </summary>
    Public Enum ケア記録分類番号
        未定義
        経過記録
        食事水分摂取記録
        バイタル記録
        排泄記録
        入浴記録
        出欠席記録
        機能訓練記録
    End Enum

    'ケア記録の表示順序を制御するための定数
    Public Enum ケア記録表示順序
        経過_開始
        個別記録
        機能訓練
        経過_終了
        経過_締め
        お便り
    End Enum

    Public Enum Getサービス種類名称_オプション
        番号つき
        番号なし
        短縮名
        カレンダー表示名称
        超短縮名
    End Enum

    Public Enum マッチング_結果
        結果_一致
        結果_予定の方が小さい
        結果_予定の方が大きい
    End Enum

    ''' <summary>
    ''' Values grow with the amount of change: 0 none, 1 updated, 2 updated with rows added or
    ''' removed, so a test such as &gt;= 更新あり matches both update kinds.
    ''' </summary>
    Public Enum キャッシュ更新状態
        更新なし
        更新あり
        更新_レコード増減あり
    End Enum

    Public Enum XXリスト表示
        リスト表示なし
        利用者情報リスト
        職員情報リスト
        事業所情報リスト
        保険者情報リスト
        保険外サービス情報リスト
        福祉用具貸与リスト
    End Enum

    ''' <summary>
    ''' Unknown through RAMDisk take 0 to 6, the same order as the Win32 GetDriveType return codes;
    ''' DRIVE_NOT_READY is 7, outside that range.
    ''' </summary>
    Public Enum DriveType
        Unknown
        NoRootDir
        Removable
        Fixed
        Remote
        CDROM
        RAMDisk
        DRIVE_NOT_READY
    End Enum

    Public Enum LOCK_TYPE
        LOCK_RIYOSYA
        LOCK_BANK
        LOCK_DAICYO
    End Enum

    Public Enum Mouseドラッグ状態
        DragNone
        DragTop
        DragBottom
        DragMiddle
    End Enum

    Public Enum メール着信モード
        メールなし
        メールあり_着信直後
        メールあり_日常業務後
    End Enum

    Public Enum サービス開始終了記録
        未定義
        開始
        キャンセル
        欠席
        中止
        終了
        〆
    End Enum

    ''' <summary>
    ''' Ten editions numbered 0 (居宅_支援版) to 9 (高齢者住宅版). No member stands for an unknown edition, so
    ''' 0 is both the default and a real edition.
    ''' </summary>
    Public Enum FC_エディション
        居宅_支援版
        居宅_提供版
        小規模多機能版
        生活介護版
        短期入所版
        特養版
        小規模特養版
        老健版
        事業者間連携版
        高齢者住宅版
    End Enum

    Public Enum 定期巡回随時訪問介護看護サービス種別
        未定義
        定期巡回
        随時対応
        随時訪問
        初期加算
        通所利用減算
    End Enum

    ''' <summary>
    ''' Unlike サービス種類, where 小規模多_訪問 is 6, 小規模多_通い 7 and 小規模多_宿泊 8, these count from 0 in
    ''' declaration order, so a value cast between the two types changes meaning.
    ''' </summary>
    Public Enum 小規模多機能サービス種別
        未定義
        通所
        訪問
        宿泊
        初期加算
        訪問看護特別指示減算
        複合型サービス_訪問看護
    End Enum

    Public Enum 訪問看護_定期巡回用サービス種別
        通常の訪問看護
        訪問
        訪問看護特別指示減算
        ''' <summary>
        ''' The four _看護_ members take 3 to 6, after 訪問看護特別指示減算 at 2.
        ''' </summary>
        _看護_看護師介護職員定期巡回型訪問介護看護
        _看護_訪問看護サービスII
        _看護_定期巡回時間外対応サービス
        _看護_一体_訪問看護
    End Enum

    ''' <summary>
    ''' Every value here is also a サービス種類 code: the literals 61, 65, 66 and 75 match 介護予防訪問介護,
    ''' 介護予防通所介護, 介護予防通所リハ and 予防小規模多機能. Casting by value therefore keeps the kind, e.g.
    ''' CType(サービス種類.定期巡回, 月単位_サービス種類) is 定期巡回 (76).
    ''' </summary>
    Public Enum 月単位_サービス種類
        訪問看護 = サービス種類.訪問看護
        予防訪問介護 = 61
        予防通所介護 = 65
        予防通所リハ = 66
        夜間訪問 = サービス種類.夜間訪問
        小規模多機能 = サービス種類.小規模多
        予防小規模多機能 = 75
        定期巡回 = サービス種類.定期巡回
        複合型サービス = サービス種類.複合型サービス
    End Enum

    ''' <summary>
    ''' Values are explicit and not in declaration order: 居宅介護支援 = 43 comes before 訪問介護 = 11.
    ''' Enum.GetValues returns them sorted by value, so iteration order differs from this listing.
    ''' Each code has one name only, since enumToString stores "code.name" and a second name for the
    ''' same code would make the stored name unpredictable.
    ''' </summary>
    Public Enum サービス種類
        非選択 = 0
        高齢者住宅 = 5
        小規模多_訪問 = 6
        小規模多_通い = 7
        小規模多_宿泊 = 8
        複合型サービス_訪問看護 = 9
        居宅介護支援 = 43
        訪問介護 = 11
        訪問入浴 = 12
        訪問看護 = 13
        訪問リハ = 14
        通所介護 = 15
        通所リハ = 16
        認知通所 = 72
        福祉用具 = 17
        短期生活 = 21
        短期老健 = 22
        短期医療 = 23
        療養指導 = 31
        夜間訪問 = 71
        小規模多 = 73
        定期巡回 = 76
        複合型サービス = 77
        保険外 = 99
        介護予防短期入所生活介護 = 24
        介護予防短期入所療養介護_老健 = 25
        介護予防短期入所療養介護_医療 = 26
        特定施設入所者生活介護 = 27
        地域密着特定施設入所者生活介護 = 28
        認知症対応型共同生活介護の短期利用共同生活介護 = 32
        介護予防居宅療養管理指導費_医師 = 34
        介護予防認知症対応型共同生活介護_短期利用 = 37
        認知症対応型共同生活介護 = 38
        予防認知症対応型共同生活介護 = 39
        日常生活支援総合事業の短期利用総合事業 = 51
        介護予防訪問介護 = 61
        介護予防訪問入浴 = 62
        介護予防訪問看護 = 63
        介護予防訪問リハ = 64
        介護予防通所介護 = 65
        介護予防通所リハ = 66
        介護予防福祉用具貸与 = 67
        予防認知症対応型通所介護 = 74
        予防小規模多機能 = 75
    End Enum

    Public Enum 請求計算方式
        国保連請求_方式
        利用提供票別表_方式
    End Enum

    ''' <summary>
    ''' Pages are numbered 0 (出力先選択) to 5 (国保連データ出力完了) in declaration order, so adding 1 to a page
    ''' number moves to the next declared page.
    ''' </summary>
    Public Enum 請求_画面ページ番号
        出力先選択
        請求データ登録
        請求計算
        請求データ印刷
        国保連データ出力準備
        国保連データ出力完了
    End Enum

    ''' <summary>
    ''' 何も読み込まない is 0. The values are separate choices, not flags: 暫定または確定の全てのデータ (1) is not formed
    ''' from the plan-only (3) and result-only (5) choices.
    ''' </summary>
    Public Enum 請求_初期DB読込み_オプション
        何も読み込まない
        暫定または確定の全てのデータ
        試算の全てのデータ
        暫定または確定のプランのみ
        試算のプランのみ
        暫定または確定の実績のみ
        計画書のみ
        プランの初期化直後
    End Enum
    Public Enum 請求_CSV出力_タイプ
        国保連請求
        包括支援センター請求
        サービス計画証明書印刷用
        サービス提供証明書印刷用
    End Enum

    ''' <summary>
    ''' 様式11 actions: なし 0, 新規 1, 修正 2, 取消 3.
    ''' </summary>
    Public Enum 請求_利用者JOB_様式11
        なし
        新規
        修正
        取消
    End Enum

    ''' <summary>
    ''' エラー_なし is 0, so a zero result means no error and any other value names one failed check; the
    ''' others count up from 1 to エラー_必須項目エラー at 22.
    ''' </summary>
    Public Enum 請求_利用者JOB_定義
        エラー_なし
        エラー_実績データ_なし
        エラー_実績が請求対象外
        エラー_実績が暫定
        エラー_実績単位数が０
        エラー_担当者が存在しない
        エラー_担当者の専門員番号なし
        エラー_削除された利用者
        エラー_無効
        エラー_性別
        エラー_生年月日
        エラー_終了理由_未設定
        エラー_被保_なし
        エラー_被保険者証_申請区分
        エラー_被保険者証_償還払い
        エラー_被保険者証_保険者が存在しない
        エラー_被保険者証_被保番号_なし
        エラー_同一の保険者_被保険者番号の利用者が存在する
        エラー_被保険者証_支援事業所が存在しない
        エラー_被保険者証_包括支援センターが存在しない
        エラー_生保単独利用者で公費が未設定
        エラー_施設系サービスを利用しているため対象外
        エラー_必須項目エラー
    End Enum

    ''' <summary>
    ''' The trailing number notes record the implicit values (エラー_要介護度 1 through エラー_医療_訪問看護_療養費区分
    ''' 46). Inserting a member anywhere but the end shifts every later value and leaves those notes
    ''' wrong.
    ''' </summary>
    Public Enum 請求_基本_エラーコード
        エラー_なし
        エラー_要介護度 '1
        エラー_事業所未指定
        エラー_サービス開始_日時
        エラー_サービス終了_日時
        エラー_サービスコード
        エラー_サービス名称取得不可
        エラー_サービス単位数取得不可
        エラー_訪問介護_サービス区分 '8
        エラー_訪問介護_特定事業所加算
        エラー_訪問看護_資格者区分
        エラー_福祉用具_貸与品の種類 '11
        エラー_福祉用具_貸与品の価格
        エラー_福祉用具_連番 '13
        エラー_短期系_居住の種類 '14
        エラー_短期系_機能訓練
        エラー_短期系_緊急短期入所受入加算
        エラー_短期系_緊急短期入所体制確保加算 '17
        エラー_短期系_重度療養管理加算
        エラー_短期系_認知症緊急対応
        エラー_短期系_栄養管理の評価
        エラー_短期系_療養食
        エラー_短期系_送迎
        エラー_短期系_30日超過
        エラー_短期系_夜間看護体制
        エラー_短期系_在宅中重度者受入
        エラー_短期系_翌月継続
        エラー_短期系_食事_朝
        エラー_短期系_食事_昼
        エラー_短期系_食事_夜
        エラー_短期系_リハビリ強化の評価
        エラー_短期系_個別リハビリ
        エラー_短期系_認知症ケア
        エラー_短期系_夜勤勤務条件基準外
        エラー_短期系_医療連携体制加算
        エラー_職員欠員または定員超過
        エラー_若年性認知症受入
        エラー_予防訪問_訪問介護費区分と要介護度の関連
        エラー_予防通所_生活機能向上グループ活動加算 '38
        エラー_予防通所_運動器機能向上加算 '39
        エラー_予防通所_栄養改善加算 '40
        エラー_予防通所_口腔機能向上加算 '41
        エラー_予防通所_事業所評価加算 '42
        エラー_夜間訪問_訪問介護費区分 '43
        エラー_小規模多_サービス種別
        エラー_保険外サービス事業所 '45
        エラー_医療_訪問看護_療養費区分
    End Enum

    ''' <summary>
    ''' From 様式第六 on, the value no longer equals the form number: 様式第六 is 5, 様式第七 6 and 様式第十一 9,
    ''' because the fifth and tenth forms have no member.
    ''' </summary>
    Public Enum 伝送様式_タイプ
        未定義
        様式第一
        様式第二
        様式第三
        様式第四
        様式第六
        様式第七
        様式第八
        様式第九
        様式第十一
    End Enum

    Public Enum 利用者請求書_行区分
        明細行
        合計行
    End Enum

    ''' <summary>
    ''' なし is 0 and the values run to 15. 見出し_ members (1 to 5 and 10) and 明細_ members (6 to 9 and
    ''' 11) interleave, so a range test on the value does not separate headings from details.
    ''' </summary>
    Public Enum 利用者請求書_見出し明細情報区分
        なし
        見出し_ヘッダ
        見出し_介護保険サービス
        見出し_その他の費用
        見出し_タイプ3
        見出し_保険外サービス
        明細_介護サービス
        明細_支給限度基準超過分
        明細_付帯サービス
        明細_保険外サービス
        見出し_医療訪問看護サービス
        明細_医療訪問看護サービス
        合計_特別療養費
        合計_特定治療
        ''' <summary>
        ''' TMS_30日超過分 takes 14 and TMS_様式第七_計画費 takes 15, after 合計_特定治療 at 13.
        ''' </summary>
        TMS_30日超過分
        TMS_様式第七_計画費
    End Enum

    '実績一覧の種類
    Public Enum 実績一覧画面
        利用者別一覧
        利用者_事業者別
        事業者_利用者別
    End Enum

    ''' <summary>
    ''' The one 明細行 kind is 0 and the three 合計行 kinds are 1 to 3, so any nonzero value is a
    ''' total-row kind.
    ''' </summary>
    Public Enum 別表_集計タイプ
        明細行_事業所サービスコード別
        合計行_事業所サービス種類別
        合計行_画面表示用_事業所サービス種類別
        合計行_他事業所別
    End Enum

    Public Enum 保険外サービス_課金単位
        時間単位
        一回単位
        一日単位
        一月単位
    End Enum

    Public Enum 提供票_ボタン表示
        予定
        実績
    End Enum

    Public Enum 提供票_日付ボタン
        新規
        削除
        吹き出し表示_新規
        吹き出し表示_既存
    End Enum

    ''' <summary>
    ''' The brackets only escape the name; Type日付ダイアログ is 0 and Type吹出し is 1.
    ''' </summary>
    Public Enum ShowDialogType
        [Type日付ダイアログ]
        Type吹出し
    End Enum

    '文字列の表示位置
    Public Enum 文字列表示位置
        センター
        左寄せ
        右寄せ
    End Enum

    Public Enum 定義_吹き出しキャンセル後の処理
        何もしない
        変更前の時間に戻す
        削除する
    End Enum

    ''' <summary>
    ''' OK is 0, so a variable of this type that was never assigned reads as OK rather than Cancel.
    ''' </summary>
    Public Enum 吹き出し_戻り値
        OK
        Cancel
        削除
    End Enum

    ''' <summary>
    ''' 月間 is 0 and 週間 is 1, the reverse of View表示形式, where 週間 is 0 and 月間 is 1.
    ''' </summary>
    Public Enum 吹き出し_週間or月間
        月間
        週間
    End Enum

    ''' <summary>
    ''' The data columns are 0 to 5, and 様式第一_最終列 is 6, equal to the column count, so it can size an
    ''' array or end a loop exclusively.
    ''' </summary>
    Public Enum 様式第一_列
        件数
        単位数
        費用合計
        保険請求額
        公費請求額
        利用者負担額
        様式第一_最終列
    End Enum

    ''' <summary>
    ''' 様式第一_最終行 is 25, equal to the number of rows before it. The numbers inside the names are not
    ''' the values: 公費請求_12_生保_サービス提供 is 3.
    ''' </summary>
    Public Enum 様式第一_行
        保険請求_サービス提供
        保険請求_居宅介護支援
        保険請求_合計
        公費請求_12_生保_サービス提供
        公費請求_12_生保_居宅介護支援
        公費請求_10_感染症37条の2
        公費請求_11_結核35条
        公費請求_21_障自_通院医療
        公費請求_15_障自_更生医療
        公費請求_19_原爆_一般
        公費請求_54_難病法
        公費請求_51_特定疾患
        公費請求_57_障害者経過措置
        公費請求_81_被爆者助成
        公費請求_86_被爆体験者
        公費請求_87_有機ヒ素
        公費請求_88_水俣病
        公費請求_66_石綿
        公費請求_58_障害者全額免除
        公費請求_25_中国残留邦人など
        公費請求_合計
        特定入所者_保険請求_サービス提供
        特定入所者_保険請求_合計
        特定入所者_公費請求_12_生保_サービス提供
        特定入所者_公費請求_合計
        様式第一_最終行
    End Enum

    Public Enum 様式第二_明細_列
        サービスコード名称
        サービス種類コード
        サービスコード
        単位数
        回数または日数
        サービス単位数
        公費1回数または日数
        公費2回数または日数
        公費3回数または日数
        公費1対象サービス単位数
        公費2対象サービス単位数
        公費3対象サービス単位数
        摘要
    End Enum
    ''' <summary>
    ''' Detail rows run 0 to 35 inclusive, 36 rows.
    ''' </summary>
    Public Enum 様式第二_明細_行
        明細先頭行 = 0
        明細最終行 = 35
    End Enum
    ''' <summary>
    ''' Seven columns, 0 (サービス種類) to 6 (備考).
    ''' </summary>
    Public Enum 様式第二_社会福祉法人_列
        サービス種類
        サービス種類名称
        軽減率
        利用者負担の総額
        軽減額
        軽減後利用者負担額
        備考
    End Enum
    ''' <summary>
    ''' Rows 0 to 4, five rows.
    ''' </summary>
    Public Enum 様式第二_社会福祉法人_行
        集計先頭行 = 0
        集計最終行 = 4
    End Enum
    ''' <summary>
    ''' Nineteen columns, 0 to 18; the brackets only escape the name.
    ''' </summary>
    Public Enum [様式第二_集計_列]
        サービス種類コード
        サービス種類名称
        サービス実日数
        計画単位数
        限度額管理対象単位数
        限度額管理対象外単位数
        保険単位数合計
        単位数単価
        保険請求額
        利用者負担額
        公費1単位数
        公費1請求額
        公費1本人負担額
        公費2単位数
        公費2請求額
        公費2本人負担額
        公費3単位数
        公費3請求額
        公費3本人負担額
    End Enum

    ''' <summary>
    ''' Rows 0 to 11, twelve rows.
    ''' </summary>
    Public Enum [様式第二_集計_行]
        集計先頭行 = 0
        集計最終行 = 11
    End Enum

    ''' <summary>
    ''' Same names in the same order as 様式第二_明細_列, so each column has the same index on both forms.
    ''' </summary>
    Public Enum 様式第六_明細_列
        サービスコード名称
        サービス種類コード
        サービスコード
        単位数
        回数または日数
        サービス単位数
        公費1回数または日数
        公費2回数または日数
        公費3回数または日数
        公費1対象サービス単位数
        公費2対象サービス単位数
        公費3対象サービス単位数
        摘要
    End Enum

    Public Enum 様式第六_明細_行
        明細先頭行 = 0
        明細最終行 = 35
    End Enum

    ''' <summary>
    ''' From index 2 on this differs from 様式第二_集計_列: 保険単位数合計 is 2 here but 6 there, so the two
    ''' column enums cannot be swapped.
    ''' </summary>
    Public Enum 様式第六_集計_列
        サービス種類コード
        サービス種類名称
        保険単位数合計
        単位数単価
        保険請求額
        利用者負担額
        公費1単位数
        公費1請求額
        公費1本人負担額
        公費2単位数
        公費2請求額
        公費2本人負担額
        公費3単位数
        公費3請求額
        公費3本人負担額
    End Enum
    ''' <summary>
    ''' Rows 0 to 2, three rows.
    ''' </summary>
    Public Enum 様式第六_集計_行
        集計先頭行 = 0
        集計最終行 = 2
    End Enum

    Public Enum 様式第十一_列
        サービス事業者の事業所名
        事業所番号
        サービス識別
        サービス種類名
        サービス種類コード
        給付計画単位数
    End Enum

    ''' <summary>
    ''' Detail rows 0 to 19 (twenty rows), with the total row at 20 right after them.
    ''' </summary>
    Public Enum 様式第十一_行
        明細先頭行 = 0
        明細最終行 = 19
        合計 = 20
    End Enum

    Public Enum 統計情報_アセスメント_作成経過状況
        なし
        状況_4ヶ月未満
        状況_5ヶ月未満
        状況_6ヶ月未満
        状況_7ヶ月未満
        状況_7ヶ月以上
    End Enum
    ''' <summary>
    ''' 状況_4ヶ月以上 is 9, placed after 状況_7ヶ月以上 at 8, so the values do not grow with the number of
    ''' months.
    ''' </summary>
    Public Enum 統計情報_サービス計画書_作成経過状況
        なし
        状況_1ヶ月未満
        状況_2ヶ月未満
        状況_3ヶ月未満
        状況_4ヶ月未満
        状況_5ヶ月未満
        状況_6ヶ月未満
        状況_7ヶ月未満
        状況_7ヶ月以上
        状況_4ヶ月以上
        状況_今月未作成_前月作成済み
        状況_今月_前月ともに作成済み
        状況_前々月以前に作成
    End Enum

    ''' <summary>
    ''' 指定なし is -1, so the three real positions keep 0 to 2, the same order as 文字列表示位置.
    ''' </summary>
    Public Enum 表示位置
        センタリング
        左寄せ
        右寄せ
        指定なし = -1
    End Enum

    Public Enum View表示形式
        週間
        月間
        カレンダー
        提供票
    End Enum

    'タブシート番号
    Public Enum タブシート_番号
        非初期化 = -1
        ''' <summary>
        ''' 非初期化 is -1 for a sheet not yet set. TOP is fixed at 0 and every later sheet numbers
        ''' upward in declaration order, ending with 日常業務_リスク改善管理, which is not adjacent to the
        ''' other 日常業務 sheets; inserting a member in the middle renumbers every sheet after it.
        ''' </summary>
        TOP = 0
        利用者情報_TOP
        利用者情報_基本
        利用者情報_被保
        利用者情報_公費
        利用者情報_医療保険
        利用者情報_負担額
        利用者情報_認定調査
        利用者情報_注意事項
        利用者情報_一覧
        アセスメント_TOP
        アセスメント_簡易
        アセスメント_ガイドライン
        アセスメント_包括的自立支援
        アセスメント_一覧
        居宅サービス計画書_TOP
        居宅サービス計画書_基本調査
        居宅サービス計画書_居宅計画書
        居宅サービス計画書_予防計画書
        居宅サービス計画書_サービス利用申込み
        居宅サービス計画書_介護経過
        居宅サービス計画書_一覧
        提供サービス計画書_TOP
        提供サービス計画書_訪問介護
        提供サービス計画書_訪問看護
        提供サービス計画書_療養指導
        提供サービス計画書_通所介護
        提供サービス計画書_経過記録
        提供サービス計画書_一覧
        提供サービス計画書_通所リハビリ
        提供サービス計画書_リハビリ実施計画書
        提供サービス計画書_福祉用具
        予定管理_TOP
        予定管理_月間個人予定
        予定管理_一覧
        日常業務_TOP
        日常業務_TOP_予定表
        日常業務_デイスケジュール
        日常業務_報告や連絡管理
        日常業務_業務日誌
        日常業務_連絡票
        日常業務_提供_TOP
        日常業務_提供_デイスケジュール
        日常業務_提供_報告や連絡管理
        日常業務_提供_業務日誌
        日常業務_提供_通所介護日付別設定
        日常業務_提供_加減算設定
        日常業務_提供_付帯サービス設定
        日常業務_提供_担当者設定
        日常業務_提供_連絡票
        日常業務_ケア記録
        実績管理_TOP
        実績管理_月間個人実績
        実績管理_一覧
        実績管理_推移グラフ
        実績管理_加算と表示
        実績管理_付帯サービス
        請求_TOP
        請求_包括支援_データ出力
        請求_国保連_データ出力
        請求_医療保険請求
        請求_利用者請求
        請求_売掛入金管理
        請求_TMS_アップロード
        請求_履歴一覧
        各種登録情報_TOP
        各種登録情報_職員
        各種登録情報_保険者
        各種登録情報_サービス事業所
        各種登録情報_自社
        各種登録情報_初期値
        各種登録情報_保険外サービス
        各種登録情報_その他情報
        維持管理_TOP
        維持管理_ユーザログイン
        入居状況管理_TOP
        入居状況管理_問合せ管理
        入居状況管理_空部屋管理
        入居状況管理_部屋情報表示
        健康管理_TOP
        健康管理_食事_水分摂取
        健康管理_バイタル
        健康管理_排泄管理
        健康管理_経過記録
        フロント業務_TOP
        フロント業務_デイスケジュール
        フロント業務_報告連絡
        フロント業務_業務日誌
        フロント業務_FAX連絡票
        フロント業務_外出外泊管理
        利用管理_TOP
        利用管理_居住利用
        利用管理_食事利用
        日常業務_リスク改善管理
    End Enum

    'タブボタンの順序を制御するための定数
    Public Enum タブボタン_番号
        非初期化 = -1
        ''' <summary>
        ''' Follows 非初期化 (-1), so it is 0; 利用者情報 is 1 and so on up to 利用管理 at 13.
        ''' </summary>
        TOP画面
        利用者情報
        アセスメント
        居宅サービス計画
        予定管理
        日常業務
        実績管理
        請求
        各種登録情報
        維持管理
        入居状況管理
        健康管理
        フロント業務
        利用管理
    End Enum

    ''' <summary>
    ''' Values run 0 to 5, with MaskChar at 2, between Keta2 and Keta3.
    ''' </summary>
    Public Enum CaretPosition
        Keta1
        Keta2
        MaskChar
        Keta3
        Keta4
        EndOfData
    End Enum

    ''' <summary>
    ''' 成功 is 0, so a default value reads as success; エラーによる失敗 is 3.
    ''' </summary>
    Public Enum 保存ボタン_ステータス
        成功
        ユーザがキャンセル
        ユーザが処理続行
        エラーによる失敗
    End Enum

    ''' <summary>
    ''' The order differs from 文字列表示位置: here 左寄せ is 0 and センター 1, there センター is 0 and 左寄せ 1, so the
    ''' values are not interchangeable.
    ''' </summary>
    Public Enum 印刷セル_テキスト印刷位置
        左寄せ
        センター
        右寄せ
        上寄せ
        下寄せ
    End Enum

    Public Enum 印刷_方向
        たて
        よこ
    End Enum

    Public Enum 印刷_枠指定
        あり
        なし
    End Enum

    ''' <summary>
    ''' なし is 0, and the six orders follow at 1 to 6.
    ''' </summary>
    Public Enum 印刷_ソート順
        なし
        氏名順
        被保険者番号順
        包括支援センター優先_氏名順
        包括支援センター優先_被保険者番号順
        利用者請求書_お支払い方法順
        ケアマネ名順
    End Enum

    ''' <summary>
    ''' Values grow with the amount hidden: 0 none, 1 partly, 2 fully.
    ''' </summary>
    Public Enum 印刷_セキュリティ考慮
        考慮しない
        一部虫食い
        全部墨塗り
    End Enum

    Public Enum 印刷セル_線色
        黒
        明るいグレー
        グレー
        暗いグレー
    End Enum

    Public Enum 印刷セル_コピー方向
        同位置
        右
        下
    End Enum

    ''' <summary>
    ''' 通常 is 0, so a default value is 通常, not 初期状態, which is the last member at 5.
    ''' </summary>
    Public Enum ボタン_表示状態
        通常
        選択
        フォーカス
        無効
        クリック
        初期状態
    End Enum

    Public Enum ボタン_状態
        通常
        選択中
        移動中
        複写中
    End Enum

    ''' <summary>
    ''' 送迎 is 3, numerically the bitwise OR of 迎え (1) and 送り (2), and なし is 0.
    ''' </summary>
    Public Enum 送迎加算_タイプ
        なし
        迎え
        送り
        送迎
    End Enum

    Public Enum ButtonType
        コマンド_ボタン動作
        選択固定_ボタン動作
        トグル_ボタン動作
    End Enum

    Public Enum 画面_請求関連
        包括支援請求または国保連請求
        利用者請求書
    End Enum

    ''' <summary>
    ''' 未定義 is 0 and the screens take 1 to 7. These are integers, separate from the string IDs in
    ''' 居住サービス_設定画面ID.
    ''' </summary>
    Public Enum 設定画面ID
        未定義
        一覧設定
        利用者別設定
        ケア記録
        モバイル入力
        看護記録書Ⅱ
        ケアレポねっと
        デイ日別設定
    End Enum

    Public Enum 画面PageNo_食事水分摂取
        一覧設定画面
        利用者別設定画面
    End Enum


    ''' <summary>
    ''' Same numbering as 画面PageNo_食事水分摂取: list page 0, per-user page 1.
    ''' </summary>
    Public Enum 画面PageNo_バイタル
        一覧設定画面
        利用者別設定画面
    End Enum

    Public Enum 画面PageNo_日常業務予定表
        事業所予定表
        職員行動予定表
        自己行動予定表
    End Enum

    Public Enum 画面PageNo_登録情報_その他情報
        部屋登録情報画面
        職員グループ情報画面
        祝祭日情報画面
        福祉用具貸与情報画面
        機能訓練内容画面
    End Enum

    Public Enum 画面PageNo_登録情報_保険外サービス
        提供モード画面
        居住モード画面
    End Enum

    Public Enum 画面PageNo_日常業務_報告連絡画面
        報告連絡画面
        苦情処理画面
        ヒヤリハット画面
    End Enum

    Public Enum 画面PageNo_日常業務_TOP画面
        連絡メール_受信画面
        連絡メール_送信画面
        機能説明画面
    End Enum

    ''' <summary>
    ''' These page numbers do not equal the string IDs of 居住サービス_設定画面ID: 月単位設定画面 is page 0, while
    ''' 月単位 is "1".
    ''' </summary>
    Public Enum 画面PageNo_利用管理_居住利用
        月単位設定画面
        日単位_随時_全利用者画面
        日単位_随時_個人別画面
        日単位_随時_日毎一覧
        日単位_随時_月毎一覧
    End Enum

    Public Enum 部屋情報_利用者_状態
        未定義
        入所日
        利用中_男性
        利用中_女性
        退所日
        外泊中
        未利用
        予約中
    End Enum
    ''' <summary>
    ''' 男性 is 2 and 女性 is 3, the same values as 利用中_男性 and 利用中_女性 in 部屋情報_利用者_状態.
    ''' </summary>
    Public Enum 部屋情報_性別
        未定義
        不明
        男性
        女性
    End Enum

    ''' <summary>
    ''' なし is 0, and the seventeen sort keys take 1 to 17 in declaration order.
    ''' </summary>
    Public Enum 一覧_ソート_Mode
        なし
        利用者_申請区分
        利用者_被保険者証_有効期限
        利用者_住所
        居宅サービス計画_日付_居宅計画書
        居宅サービス計画_日付_予防計画書
        居宅サービス計画_日付_経過記録
        居宅サービス計画_日付_モニタリング
        アセスメント_日付_簡易
        アセスメント_日付_ガイドライン
        アセスメント_日付_基本調査票
        アセスメント_日付_包括的自立支援
        提供サービス計画_日付
        提供サービス報告_日付
        提供_経過記録_日付
        提供サービス計画_訪問看護指示書_開始日付
        提供サービス計画_訪問看護指示書_終了日付
        提供サービス計画_訪問看護情報提供書_日付
    End Enum

    Public Enum 居宅介護支援事業所_指定
        自社および他事業所
        自社のみ
        他事業所のみ
    End Enum

    Public Enum CSV_実績データ_利用者区分
        なし
        居宅のみ
        予防のみ
    End Enum

    ''' <summary>
    ''' A limit's value is not its count: 月1回限度 to 月4回限度 are 3 to 6, so value minus 2 gives the
    ''' count only that far, and 月6回限度 is already 7.
    ''' </summary>
    Public Enum スケジュール_算定単位
        一回につき
        一日につき
        一月につき
        月1回限度
        月2回限度
        月3回限度
        月4回限度
        月6回限度
        月7回限度
        月8回限度
        月13日限度
        月30日限度
    End Enum

    Public Enum スケジュール_表示モード
        表示_通常スケジュール
        表示_複写元スケジュール
        表示_計画書_半透明スケジュール
        表示_プランまたは実績_半透明スケジュール
    End Enum

    Public Enum 利用票または提供票
        利用票
        提供票
    End Enum

    ''' <summary>
    ''' On a 0 to 255 alpha scale, 255 is fully opaque, 96 about 38 percent and 48 about 19 percent.
    ''' </summary>
    Public Enum 定義_透明度
        不透明 = 255
        半透明 = 96
        かなり透明 = 48
    End Enum

    ''' <summary>
    ''' Page numbers of the 保険外サービス sheet: 0 the service-provision page, 1 the residence page.
    ''' </summary>
    Public Enum 上位ページ
        提供 = 0
        居住 = 1
    End Enum

    ''' <summary>
    ''' Service kind codes of the long-term-care insurance (サービス種類コード). 医療訪問看護 is 3, the slot of
    ''' medical-insurance visiting nursing in the per-kind office lists; 介護用品以外 is 46, the preventive
    ''' support office a preventive rental report is addressed to.
    ''' </summary>
    Public Enum 介護保険サービス種類
        医療訪問看護 = 3
        訪問介護 = 11
        訪問入浴介護 = 12
        訪問看護 = 13
        訪問リハビリ = 14
        通所介護 = 15
        通所リハビリ = 16
        福祉用具貸与 = 17
        短期入所生活 = 21
        居宅療養管理指導 = 31
        介護用品以外 = 46
        介護予防訪問介護 = 61
        介護予防訪問入浴介護 = 62
        介護予防訪問看護 = 63
        介護予防訪問リハビリ = 64
        介護予防通所介護 = 65
        介護予防通所リハビリ = 66
        介護予防福祉用具貸与 = 67
        介護予防居宅療養管理指導 = 34
        夜間対応型訪問介護 = 71
        認知症対応型通所介護 = 72
        小規模多機能型居宅介護 = 73
        介護予防認知症対応型通所介護 = 74
        介護予防小規模多機能型居宅介護 = 75
        定期巡回 = 76
        複合型サービス = 77
    End Enum

    Public Enum 介護保険サービス_種類
        短期入所療養介護 = 23
    End Enum

    ''' <summary>Service kind codes as the weekly-plan service dialog compares them; 99 is a paid (自費) service.</summary>
    Public Enum 請求_サービス種類
        訪問介護 = 11
        通所介護 = 15
        通所リハビリテーション = 16
        認知症対応型通所介護 = 72
        小規模多機能型居宅介護 = 73
        介護予防認知症対応型通所介護 = 74
        小規模多機能型居宅介護_介護予防 = 75
        複合型サービス = 77
        その他自費サービス = 99
    End Enum

    ''' <summary>Service kind codes that pick the monthly schedule class (c月間スケジュールNN_…) of a code.</summary>
    Public Enum サービスコード種類ENUM
        訪問介護 = 11
        訪問入浴 = 12
        訪問看護 = 13
        訪問リハ = 14
        通所介護 = 15
        通所リハ = 16
        療養指導 = 31
        予防療養指導 = 34
        予防訪問介護 = 61
        予防訪問入浴 = 62
        予防訪問看護 = 63
        予防訪問リハ = 64
        予防通所介護 = 65
        予防通所リハ = 66
        夜間訪問介護 = 71
        認知症通所介護 = 72
        小規模多機能 = 73
        予防認知症通所介護 = 74
        予防小規模多機能 = 75
        保険外 = 99
    End Enum

    ''' <summary>
    ''' Kind codes bounding the client-billing filter: it walks 11 to F99 and skips the care-plan kinds 43
    ''' and 46, whose rows are not provided services.
    ''' </summary>
    Public Enum サービス区分
        F43訪問看護緊急時 = 43
        F46訪問看護終日療養 = 46
        F99その他_上限額管理区分内 = 99
    End Enum

    ''' <summary>Slot of medical-insurance visiting nursing in the per-kind office lists (as 介護保険サービス種類.医療訪問看護).</summary>
    Public Enum 保険請求対象サービス
        医療_訪問看護 = 3
    End Enum

    ''' <summary>Kind code of the care-plan office (居宅介護支援) looked up for an office's own details.</summary>
    Public Enum 事業所区分
        居宅_サービス計画作成 = 43
    End Enum

    ''' <summary>Kind code of the care-plan office a preventive client's support is delegated to (居宅介護支援, 43).</summary>
    Public Enum 介護サービス情報公表_サービス種類
        居宅介護支援事業所_予防 = 43
    End Enum

    ''' <summary>介護内容区分 of visiting care: 2 is boarding/alighting for a hospital visit, which may have no duration.</summary>
    Public Enum 請求サービス_12_13_介護内容区分
        通院乗降 = 2
    End Enum

    ''' <summary>Layouts of the visiting-nurse plan header: 0 is the record sheet, 初回 and 更新 the plans that start lower on page 1.</summary>
    Public Enum 訪問看護計画書印刷枠種別
        記録書 = 0
        初回 = 1
        更新 = 2
    End Enum

    ''' <summary>Size of the statistics panel on the TOP screens, in pixels (as the other TOP screens set it).</summary>
    Public Enum LenSetteingValue
        TOP画面_幅 = 1020
        TOP画面_縦 = 667
    End Enum

    ''' <summary>Pen widths of printed frames (c印刷_Cell.FrameBold, drawn at least 1 wide).</summary>
    Public Enum 印刷セル_枠の太さ
        外枠のみ = 2
        外枠 = 3
    End Enum

    ''' <summary>
    ''' 点線 is 0 and 標準 is 1, so an unset value means a dotted frame.
    ''' </summary>
    Public Enum 枠種類
        点線 = 0
        標準 = 1
    End Enum

    Public Enum 印刷セル_罫線の太さ
        細 = 1
    End Enum

    Public Enum 印刷セル_罫線
        単罫3 = 3
    End Enum

    ''' <summary>
    ''' 中 is 2, the same value as 印刷セル_枠の太さ.外枠のみ.
    ''' </summary>
    Public Enum 印刷_枠線_太さ
        中 = 2
    End Enum

    ''' <summary>
    ''' 細い細い is 1, the same value as 印刷セル_罫線の太さ.細.
    ''' </summary>
    Public Enum 印刷_枠有りの場合の太さ
        細い細い = 1
    End Enum

    ''' <summary>Pen widths of the underline drawn under a cell's first text line (c印刷_Cell.WithUnderLine, 0 = none).</summary>
    Public Enum 印刷セル_アンダーライン
        右 = 1
    End Enum

    ''' <summary>
    ''' 傍線位置_下 is 1, the same value as 印刷セル_アンダーライン.右.
    ''' </summary>
    Public Enum WithUnderLine_傍線の位置情報
        傍線位置_下 = 1
    End Enum

End Class
