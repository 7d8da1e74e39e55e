''' <summary>
''' Groups the program's shared enumerations as nested types of one class, so callers write
''' en.&lt;enum&gt;.&lt;member&gt;. The class has no fields, methods or state. Most enums use
''' implicit numbering: the first member is 0 and each later one adds 1 in declaration order.
''' Inserting or reordering a member therefore renumbers every later one and changes the meaning of
''' any value already stored as an integer. Other enums fix explicit values, such as service kind
''' codes, transparency levels, exchange identifiers, and the first and last row or column indices
''' of printed form grids.
''' </summary>
Public Class en


#Region "汎用定義"
#Region "キャッシュ更新状態 "
        ''' <summary>
        ''' 更新なし is 0, 更新あり is 1 and 更新_レコード増減あり is 2. A newly declared variable of this type starts
        ''' at 更新なし because Visual Basic initializes enums to 0.
        ''' </summary>
        Public Enum キャッシュ更新状態
            更新なし
            更新あり
            更新_レコード増減あり
        End Enum
#End Region

#Region "ボタン_表示状態 "
        ''' <summary>
        ''' The square brackets only escape the identifiers, so the members are named 通常, 選択 and so
        ''' on. Their values run from 0 to 5 in order, with 初期状態 last at 5.
        ''' </summary>
        Public Enum ボタン_表示状態
            [通常]
            [選択]
            [フォーカス]
            [無効]
            [クリック]
            [初期状態]
        End Enum
#End Region

#Region "ボタン_状態 "
        ''' <summary>
        ''' The brackets again only escape the names. 通常 is 0, which makes it the default, and 複写中
        ''' is 3. This 通常 and the one in ボタン_表示状態 belong to different types, so comparing them needs
        ''' a conversion to Integer.
        ''' </summary>
        Public Enum ボタン_状態
            [通常]
            [選択中]
            [移動中]
            [複写中]
        End Enum
#End Region

#Region "CaretPosition"
        ''' <summary>
        ''' Traced values are Keta1 0, Keta2 1, MaskChar 2, Keta3 3, Keta4 4 and EndOfData 5, so
        ''' MaskChar sits between the second and third digit positions.
        ''' </summary>
        Public Enum CaretPosition
            Keta1 = 0
            Keta2
            MaskChar
            Keta3
            Keta4
            EndOfData
        End Enum
#End Region

#Region "DriveType"
        ''' <summary>
        ''' Unknown is fixed at 0 and the rest count upward, so Removable is 2, Fixed 3, CDROM 5 and
        ''' DRIVE_NOT_READY 7. A raw integer matches a member only when its value is exactly the
        ''' same.
        ''' </summary>
        Public Enum DriveType
            Unknown = 0
            NoRootDir
            Removable
            Fixed
            Remote
            CDROM
            RAMDisk
            DRIVE_NOT_READY
        End Enum
#End Region

#Region "ポップアップ_ダイアログのタイプ "
        ''' <summary>
        ''' Type日付ダイアログ is 0, so an unassigned variable of this type reads as the date dialog.
        ''' </summary>
        Public Enum ShowDialogType
            Type日付ダイアログ
            Type吹出し
        End Enum

#End Region
#Region "吹き出し_戻り値"
        Public Enum 吹き出し_戻り値
            OK
            Cancel
            削除
        End Enum

#End Region

#Region "定義_吹き出しキャンセル後の処理"
        Public Enum 定義_吹き出しキャンセル後の処理
            何もしない
            変更前の時間に戻す
            削除する
        End Enum

#End Region

#Region "吹き出し_週間or月間"
        Public Enum 吹き出し_週間or月間
            月間
            週間
        End Enum

#End Region

#Region "View表示形式"
        ''' <summary>
        ''' 週間 is fixed at 0, then 月間 is 1, カレンダー 2 and 提供票 3.
        ''' </summary>
        Public Enum View表示形式
            週間 = 0
            月間
            カレンダー
            提供票
        End Enum
#End Region

#Region "共通一覧リスト表示_Mode"
        Public Enum 共通一覧リスト表示_Mode
            なし
            利用者リスト
            職員リスト
            事業所リスト_事業者
            事業所リスト_提供者
            保険者リスト
            保険外リスト
        End Enum
#End Region

#Region "PanelType"
        Public Enum PanelType
            凹み
            浮上り
        End Enum
        Public Enum ButtonType
            コマンド_ボタン動作
            選択固定_ボタン動作
            トグル_ボタン動作
        End Enum
#End Region

#Region "サービス種類"
        ''' <summary>
        ''' The codes are explicit and not in numeric order. 認知通所 (72) is declared between 通所リハ (16)
        ''' and 福祉用具 (17), and 夜間訪問 (71) comes after 療養指導 (31). Converting an integer such as 72
        ''' gives the member with that value wherever it is declared. A value with no member, such
        ''' as 18, still converts without error but matches no name.
        ''' </summary>
        Public Enum サービス種類
            非選択 = 0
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
            保険外 = 99
        End Enum

#End Region

#Region "ソートタイプ"
        Public Enum ソートタイプ
            ソート_提供票
            ソート_別表
        End Enum
        Public Enum ソート_請求_基本
            画面表示用_時間順_短期系_用具_特地加算
            印刷用_事業所別_時間順_短期系_用具_特地加算
        End Enum
#End Region
#Region "ソート順"
        Public Enum ソート順
            昇順
            降順
        End Enum
#End Region

#Region "ボタン"
        ''' <summary>
        ''' 指定なし is set to -1 after three implicitly numbered members, giving センタリング 0, 左寄せ 1, 右寄せ 2
        ''' and 指定なし -1. In a numeric comparison it sorts below all the others.
        ''' </summary>
        Public Enum 表示位置
            センタリング = 0
            左寄せ
            右寄せ
            指定なし = -1
        End Enum
#End Region

#Region "実績一覧画面"
        Public Enum 実績一覧画面
            利用者別一覧 = 0
            利用者_事業者別
            事業者_利用者別
        End Enum

#End Region

#Region "双方向 "
        ''' <summary>
        ''' The brackets only escape the names. 自社および他事業所 is 0 and so the default, 自社のみ is 1 and
        ''' 他事業所のみ is 2.
        ''' </summary>
        Public Enum 居宅介護支援事業所_指定
            [自社および他事業所]
            [自社のみ]
            [他事業所のみ]
        End Enum
#End Region

#Region "保険分と公費分"
        ''' <summary>
        ''' The nine members are numbered 0 to 8: 保険分 0, the single 公費 1 to 3, the pairs 4 to 6, all
        ''' three 公費 at 7, and 実サービス回数用 at 8. The values are sequential, not bit flags, so 公費1 Or
        ''' 公費2 gives 3, which is 公費3 rather than 公費1と公費2.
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
        End Enum
#End Region

#Region "FC_エディション"
        Public Enum FC_エディション
            体験版
            居宅_支援版
            居宅_提供版
            生活介護版
            短期入所版
            特養版
            事業者間連携版
        End Enum

#End Region

#Region "Getサービス種類名称_オプション"
        Public Enum Getサービス種類名称_オプション
            番号つき 'D11
            番号なし  'D
            短縮名   '訪介
            カレンダー表示名称 '訪問介護
        End Enum
#End Region

#Region "文字列の表示指定は 左寄せ、右寄せ、センター"
        ''' <summary>
        ''' The numbering differs from 印刷セル_テキスト印刷位置. Here センター is 0 and 左寄せ is 1, but there 左寄せ is
        ''' 0 and センター is 1, so moving a value between the two enums through an integer swaps its
        ''' meaning.
        ''' </summary>
        Public Enum 文字列表示位置
            センター '=0
            左寄せ
            右寄せ
        End Enum
#End Region


#Region "印刷_ソート順"
        Public Enum 印刷_ソート順
            なし
            氏名順
            被保険者番号順
        End Enum
#End Region



#Region "公費情報取得タイプ"
        Public Enum 公費情報取得タイプ
            タイトル
            制度キー
        End Enum
#End Region



#Region "デバッグ機能"
        Public Enum DB読込み_オプション
            計画書と週間プランのみ
            月間プランのみ
            計画書と週間と月間プラン
            月間実績のみ
        End Enum

#End Region

#Region "提供票、ボタン表示"
        Public Enum 提供票_ボタン表示
            予定
            実績
        End Enum

        Public Enum 利用票または提供票
            利用票 = 0
            提供票
        End Enum

#End Region

#Region "スケジュール_表示モード"
        Public Enum スケジュール_表示モード
            表示_通常スケジュール
            表示_複写元スケジュール
            表示_計画書_半透明スケジュール
            表示_プランまたは実績_半透明スケジュール
        End Enum

#End Region

#Region "定義_透明度"
        ''' <summary>
        ''' The values are fixed at 不透明 255, 半透明 96 and かなり透明 48. All lie within 0 to 255, so each
        ''' converts to a Byte without overflow, and going by the names, a lower value is more
        ''' transparent.
        ''' </summary>
        Public Enum 定義_透明度

            不透明 = 255
            半透明 = 96 'Visible
            かなり透明 = 48 'Visible
        End Enum

#End Region
#Region "スケジュール_算定単位 "
        ''' <summary>
        ''' The count in a member's name is not its value. 月1回限度 is 2 and 月4回限度 is 5, while 月6回限度
        ''' happens to be 6 because 月5回 has no member; 月7回限度 ends the list at 7.
        ''' </summary>
        Public Enum スケジュール_算定単位
            一回または一日につき
            一月につき
            月1回限度
            月2回限度
            月3回限度
            月4回限度
            月6回限度
            月7回限度
        End Enum
#End Region

#Region "提供票日付ボタン"
        Public Enum 提供票_日付ボタン

            新規

            削除


            吹き出し表示
        End Enum
#End Region

#Region "印刷_方向"
        Public Enum 印刷_方向
            たて
            よこ
        End Enum
#End Region

#Region "印刷_枠指定"
        Public Enum 印刷_枠指定
            あり
            なし
        End Enum
#End Region

#Region "遅延ロード"
#End Region

#Region "lock関連"
        Public Enum LOCK_TYPE
            LOCK_RIYOSYA
            LOCK_BANK
            LOCK_DAICYO
        End Enum

#End Region

#Region "スケジュール"

#Region "プランの確定方法"
        ''' <summary>
        ''' なし is 0, so an unset method means no confirmation step. 内容が異なるもののみ更新 is 1, 実績を変更せずに確定のみ
        ''' 2 and プランから実績を再作成 3.
        ''' </summary>
        Public Enum プランの確定方法
            なし
            内容が異なるもののみ更新
            実績を変更せずに確定のみ
            プランから実績を再作成
        End Enum
#End Region

#Region "暫定or確定"
        Public Enum プラン_状態
            暫定または確定
            試算

        End Enum
#End Region

#Region "プランまたは実績"
        ''' <summary>
        ''' 実績 is fixed at 0 and プラン is 1, so an unassigned variable reads as 実績.
        ''' </summary>
        Public Enum プランまたは実績
            実績 = 0
            プラン
        End Enum
#End Region

#Region "プラン状態の遷移"
        Public Enum プラン状態の遷移
            暫定のまま

            暫定から確定

            確定から暫定

            暫定から試算

            試算から暫定
        End Enum
#End Region
#Region "Mouseドラッグ状態"
        Public Enum Mouseドラッグ状態
            DragNone
            DragTop
            DragBottom
            DragMiddle
        End Enum
#End Region

#Region "マッチング_結果 "
        Public Enum マッチング_結果
            結果_一致
            結果_予定の方が小さい
            結果_予定の方が大きい
        End Enum
#End Region

#End Region

#Region "Translate Event Structs"
        ''' <summary>
        ''' Apart from 非初期化 at -1, the ten real buttons run from TOP画面 0 and 利用者情報 1 up to 維持管理 9.
        ''' </summary>
        Public Enum タブボタン_番号

            非初期化 = -1 'Visual Studio 上で設定ミスした時のワーニング対応
            'デバッグの追加があったらここの値を変更します。
            TOP画面 = 0
            利用者情報
            アセスメント
            居宅サービス計画
            月間ケア計画
            日常イベント
            月間ケア実績
            請求
            各種登録情報
            維持管理
        End Enum



        ''' <summary>
        ''' TOP is not given a value but follows 非初期化 (-1), so it becomes 0. 利用者情報_TOP is then 1,
        ''' each later sheet adds 1, and 維持管理_ユーザログイン ends at 45. Sheet numbers do not line up with
        ''' タブボタン_番号: 月間ケア計画 is button 4, but 月間ケア計画_TOP is sheet 20.
        ''' </summary>
        Public Enum タブシート_番号

            非初期化 = -1 'Visual Studio 上で設定ミスした時のワーニング対応
            'デバッグの追加があったらここの値を変更します。
            

            TOP
            利用者情報_TOP
            利用者情報_基本
            利用者情報_被保
            利用者情報_公費
            利用者情報_負担額
            利用者情報_認定調査
            利用者情報_注意事項
            利用者情報_一覧
            アセスメント_TOP
            アセスメント_簡易
            アセスメント_ガイドライン
            アセスメント_一覧
            居宅サービス計画書_TOP
            居宅サービス計画書_基本調査
            居宅サービス計画書_居宅計画書
            居宅サービス計画書_予防計画書
            居宅サービス計画書_サービス利用申込み
            居宅サービス計画書_介護経過
            居宅サービス計画書_一覧
            月間ケア計画_TOP
            月間ケア計画_プラン情報
            月間ケア計画_一覧
            日常業務_TOP
            日常業務_デイスケジュール
            日常業務_報告や連絡管理
            日常業務_業務日誌
            月間ケア実績_TOP
            月間ケア実績_実績
            月間ケア実績_一覧
            月間ケア実績_グラフ
            請求_TOP
            請求_包括支援_データ出力
            請求_国保連_データ出力
            請求_利用者請求
            請求_履歴一覧
            各種登録情報_TOP
            各種登録情報_職員
            各種登録情報_保険者
            各種登録情報_サービス事業所
            各種登録情報_自社
            各種登録情報_初期値
            各種登録情報_祝祭日
            各種登録情報_保険外サービス
            維持管理_TOP
            維持管理_ユーザログイン

        End Enum
#End Region

#Region "一覧_ソート_Mode"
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
        End Enum
#End Region

#Region "印刷セル_テキスト印刷位置"
        ''' <summary>
        ''' 左寄せ is 0, センター 1, 右寄せ 2, 上寄せ 3 and 下寄せ 4. Horizontal and vertical placements share one
        ''' sequence, so a single value holds only one of them.
        ''' </summary>
        Public Enum 印刷セル_テキスト印刷位置
            左寄せ = 0
            センター
            右寄せ
            上寄せ
            下寄せ
        End Enum
#End Region

#Region "提供票_日付ボタン"

#End Region

#Region "様式第二_票"

#Region "様式第二_集計"
#End Region


#End Region
#Region "様式第十一"

#End Region

#Region "請求_様式11"
#End Region

#Region "請求_利用者JOB_定義"
#End Region


#Region "請求_画面ページ番号"
#End Region

#Region "請求_初期DB読込み_オプション"
#End Region

#Region "居宅様式別表_新規"

#End Region

#Region "様式第一"
#End Region

#Region "保険者保険外_転記状態"

#End Region
#Region "印刷セル_コピー方向"
        ''' <summary>
        ''' 同位置 is 0, 右 1 and 下 2.
        ''' </summary>
        Public Enum 印刷セル_コピー方向
            同位置 = 0
            右
            下
        End Enum

#End Region
#Region "印刷セル_枠太さ"
        ''' <summary>
        ''' Frame or line width in pixels, as c印刷_Cell.FrameBold takes it.
        ''' </summary>
        Public Enum 印刷セル_枠太さ
            項目間 = 1
            サービス項目コード = 1
            右縦 = 2
        End Enum
#End Region
#Region "事業所電算処理番号規定_個別名称"
        ''' <summary>
        ''' Service kind numbers, the index of an office's TantoService.
        ''' </summary>
        Public Enum 事業所電算処理番号規定_個別名称
            居宅支援事業 = 43
            介護予防支援事業 = 46
        End Enum
#End Region
#Region "交換情報識別番号"
        ''' <summary>
        ''' 交換情報識別番号 of the statement forms, by service (the codes of m共通情報.num識別番号).
        ''' </summary>
        Public Enum enum交換情報識別番号
            訪問介護 = 7131
            予防訪問介護 = 7132
            短期入所 = 7143
            予防短期入所 = 7144
            老健短期入所 = 7155
            予防老健短期入所 = 7156
            認知症対応型共同生活介護 = 7171
            予防認知症対応型共同生活介護 = 7172
            特定施設入居者生活介護 = 7173
            予防特定施設入居者生活介護 = 7174
            短期利用認知症対応型共同生活介護 = 7175
            予防短期利用認知症対応型共同生活介護 = 7176
            特定施設入居者生活介護短期利用 = 7177
            介護福祉サービス = 7183
            介護保健施設サービス = 7194
            介護保健施設サービス特別療養費 = 7195
        End Enum
        ''' <summary>
        ''' 交換情報識別番号 of the forms 二～四 (Kyufu) and their 介護予防 forms (Code), for the lists.
        ''' </summary>
        Public Enum en交換情報識別番号
            訪問通所Kyufu = 7131
            訪問通所Code = 7132
            短期入所生活介護Kyufu = 7143
            短期入所生活介護Code = 7144
            短期入所療養介護Kyufu = 7155
            短期入所療養介護Code = 7156
        End Enum
#End Region

#Region "フィールド名_変換モード"
        Public Enum フィールド名_変換モード
            特殊文字からVB文字へ変換
            VB文字から特殊文字へ変換
        End Enum
#End Region

#Region "様式第二_明細_行_列_"

#End Region


#Region "様式第二_社会福祉法人"
#End Region

#Region "サービス計画内容届_様式I"

#End Region

#Region "サービス計画内容届後(様式第二"

#End Region


#Region "住所録版"

#End Region

#Region "線の種類"

#End Region

#Region "給与振込_版"

#End Region

#Region "パラメータ版"
#End Region

#Region "番号印刷"
#End Region

#Region "登録文字列_版"
#End Region

#Region "Excel_コラム"

#End Region

#Region "実績_Flags"

#End Region

#Region "小項目_種類 種類_詳細"

#End Region

#Region "統計情報_アセスメント_作成経過状況"
        ''' <summary>
        ''' なし is 0, then the elapsed-time bands run from 状況_4ヶ月未満 at 1 to 状況_7ヶ月以上 at 5, one month
        ''' per step.
        ''' </summary>
        Public Enum 統計情報_アセスメント_作成経過状況
            なし
            状況_4ヶ月未満
            状況_5ヶ月未満
            状況_6ヶ月未満
            状況_7ヶ月未満
            状況_7ヶ月以上
        End Enum

#End Region

#Region "統計情報_サービス計画書_作成経過状況"
        ''' <summary>
        ''' The values follow the month thresholds only up to 状況_7ヶ月以上 at 8. 状況_4ヶ月以上 is 9 and the
        ''' three monthly states are 10 to 12, so comparing with &lt; or &gt; does not order members
        ''' by elapsed months.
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

#End Region


#Region "帳票レイアウト型 レイアウト_項目"
#End Region

#Region "請求_利用者JOB_様式11"

#End Region

#Region "FCV2データ移行"

#End Region

#Region "保存ボタン_ステータス"
        ''' <summary>
        ''' 成功 is 0, so a status that was never set reads as success.
        ''' </summary>
        Public Enum 保存ボタン_ステータス
            成功
            ユーザがキャンセル
            ユーザが処理続行
            エラーによる失敗
        End Enum
#End Region

#Region "m_新."
        ''' <summary>
        ''' The members run from 0, and 様式第一_最終行 gets 23, the number of rows declared before it.
        ''' Inserting a row before it raises it by one.
        ''' </summary>
        Public Enum 様式第一_行
            保険請求_サービス提供 = 0
            保険請求_居宅介護支援
            保険請求_合計
            公費請求_12_生保_サービス提供
            公費請求_12_生保_居宅介護支援
            公費請求_10_感染症37条の2
            公費請求_11_結核35条
            公費請求_21_障自_通院医療
            公費請求_15_障自_更生医療
            公費請求_19_原爆_一般
            公費請求_51_特定疾患
            公費請求_57_障害者経過措置
            公費請求_81_被爆者助成
            公費請求_86_被爆体験者
            公費請求_87_有機ヒ素
            公費請求_88_水俣病
            公費請求_66_石綿
            公費請求_58_障害者全額免除
            公費請求_合計
            特定入所者_保険請求_サービス提供
            特定入所者_保険請求_合計
            特定入所者_公費請求_12_生保_サービス提供
            特定入所者_公費請求_合計
            様式第一_最終行
        End Enum
        ''' <summary>
        ''' 件数 is 0 through 利用者負担額 at 5, and 様式第一_最終列 is 6, the number of columns before it.
        ''' </summary>
        Public Enum 様式第一_列
            件数 = 0
            単位数
            費用合計
            保険請求額
            公費請求額
            利用者負担額
            様式第一_最終列

        End Enum
        ''' <summary>
        ''' Only the bounds are named. 明細先頭行 0 and 明細最終行 35 span 36 row indices when both ends are
        ''' counted.
        ''' </summary>
        Public Enum 様式第二_明細_行
            明細先頭行 = 0
            明細最終行 = 35
        End Enum
        ''' <summary>
        ''' The columns run from サービスコード名称 at 0 to 摘要 at 12, with the three 公費 counts at 6 to 8 and
        ''' their unit columns at 9 to 11.
        ''' </summary>
        Public Enum 様式第二_明細_列
            サービスコード名称 = 0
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
        ''' 集計先頭行 0 and 集計最終行 11 span 12 row indices when both ends are counted.
        ''' </summary>
        Public Enum 様式第二_集計_行
            集計先頭行 = 0
            集計最終行 = 11
        End Enum

        ''' <summary>
        ''' There are 19 columns numbered 0 to 18. Each 公費 has three columns in the same order (単位数,
        ''' 請求額, 本人負担額), starting at 10, 13 and 16.
        ''' </summary>
        Public Enum 様式第二_集計_列
            サービス種類コード = 0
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
        ''' 軽減率 is 0 through 備考 at 4, five columns in all.
        ''' </summary>
        Public Enum 様式第二_社会福祉法人_列
            軽減率 = 0
            利用者負担の総額
            軽減額
            軽減後利用者負担額
            備考
        End Enum
        ''' <summary>
        ''' 集計先頭行 0 and 集計最終行 4 span five row indices.
        ''' </summary>
        Public Enum 様式第二_社会福祉法人_行
            集計先頭行 = 0
            集計最終行 = 4
        End Enum

        Public Enum 請求_初期DB読込み_オプション
            何も読み込まない
            暫定または確定の全てのデータ
            試算の全てのデータ
            暫定または確定のプランのみ
            試算のプランのみ
            暫定または確定の実績のみ
            計画書のみ
        End Enum
        Public Enum 請求_利用者JOB_様式11
            なし
            新規
            修正
            取消
        End Enum
        ''' <summary>
        ''' エラー_なし is 0, which makes it the default. The seventeen error cases take 1, エラー_請求対象外,
        ''' through 17, エラー_実績データ_なし.
        ''' </summary>
        Public Enum 請求_利用者JOB_定義
            エラー_なし
            エラー_請求対象外
            エラー_計画モード_暫定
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
            エラー_被保険者証_支援事業所が存在しない
            エラー_被保険者証_包括支援センターが存在しない
            エラー_実績データ_なし
        End Enum

        Public Enum 別表_集計タイプ
            明細行_事業所サービスコード別
            合計行_事業所サービス種類別
            合計行_画面表示用_事業所サービス種類別
            合計行_他事業所別

        End Enum
        ''' <summary>
        ''' The pages run from 出力先選択 at 0 to 国保連データ出力完了 at 5 in declaration order.
        ''' </summary>
        Public Enum 請求_画面ページ番号

            出力先選択

            請求データ登録

            請求計算

            請求データ印刷

            国保連データ出力準備

            国保連データ出力完了


        End Enum
#End Region

#Region "様式第十一"
        Public Enum 様式第十一_列
            サービス事業者の事業所名
            事業所番号
            サービス識別
            サービス種類名
            サービス種類コード
            給付計画単位数

        End Enum
        ''' <summary>
        ''' The detail rows span indices 0 to 19, twenty in all, and 合計 at 20 is the index just
        ''' after the last detail row.
        ''' </summary>
        Public Enum 様式第十一_行
            明細先頭行 = 0
            明細最終行 = 19
            合計 = 20

        End Enum
#End Region

#Region "送迎加算_タイプ"
        ''' <summary>
        ''' なし is 0, 迎え 1, 送り 2 and 送迎 3.
        ''' </summary>
        Public Enum 送迎加算_タイプ
            なし = 0
            迎え
            送り
            送迎

        End Enum
#End Region

#End Region
End Class
