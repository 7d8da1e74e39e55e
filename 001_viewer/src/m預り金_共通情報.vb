''' <summary>
''' Resets and seeds the 預り金 lookup data, and holds three selection values shared across the
''' program. 預り金_M_履歴初期化 empties M_履歴. If a recordset on that table filtered to rows with a null 項目名
''' then comes back empty, it appends pick-list values grouped by field name, rebuilds the bank and
''' branch master tables, writes two dates into K_管理情報 and reloads 預り金_摘要TBL. Each private helper
''' appends one row to whatever recordset the shared cAdo object last opened, so the caller opens
''' the table with GetRs_Update first and calls Update after each batch. A ByRef counter carries
''' pick-list sequence numbers between calls.
''' </summary>
Module m預り金_共通情報

    ''' <summary>
    ''' Public module fields, so one copy exists for the whole program and a value set anywhere is
    ''' seen by every reader. Both keys start as an empty string, and nothing in this module reads
    ''' or writes them afterwards.
    ''' </summary>
    Public Selected利用者Key As String = ""
    Public Selected金融機関Key As String = ""
    ''' <summary>
    ''' Starts at 0 until some other code assigns it; this module never touches it again.
    ''' </summary>
    Public Selected年月 As Integer = 0
    ''' <summary>
    ''' Rebuilds seed data in a fixed order: M_履歴 pick lists, 銀行マスタTBL, 支店マスタTBL, the two dates in
    ''' K_管理情報, then 預り金_摘要TBL. Only the M_履歴 delete runs unconditionally. Every other delete and
    ''' insert sits inside the EOF check, so when that check fails M_履歴 is left empty and the other
    ''' tables keep their old rows. Each table's delete comes before its refill, so repeated runs
    ''' replace rows instead of stacking them.
    ''' </summary>
    Public Sub 預り金_M_履歴初期化()
        ' One cAdo object taken from fc.AdoObj serves every table below. Which table the helpers
        ' write into depends only on the most recent GetRs_Update call, so the open, append and
        ' Update sequence for each table has to stay in this order.
        Dim adoObj As cAdo = fc.AdoObj

        ' Deletes every M_履歴 row regardless of 項目名 before any seed value is written; the table
        ' name is placed into the SQL text through String.Format.
        adoObj.ExecCmd(String.Format("Delete From [{0}]", "M_履歴"), False)

        ' Opens M_履歴 for updating with a filter that matches only rows whose 項目名 is null, giving a
        ' recordset to append into. Directly after the delete, no row is expected to match.
        adoObj.GetRs_Update("M_履歴", "[項目名] Is Null")

        ' EOF True means the filter matched nothing, and only then is any seed data written. If
        ' rows with a null 項目名 remain, the whole block is skipped, including the bank, branch,
        ' date and 摘要 steps.
        If adoObj.EOF = True Then

            ' fldName holds the 項目名 of the group being written and seqNo its running counter; both
            ' are reassigned at the start of every group below.
            Dim fldName As String
            Dim seqNo As Integer = 0

            With adoObj

                ' Every group follows one pattern: set fldName, reset seqNo to 0, then call
                ' addHistory once per value. The reset matters because addHistory increments seqNo
                ' before storing it; without the reset, a group's first value would continue the
                ' previous group's numbering.
                fldName = "預り金_入所理由"
                seqNo = 0

                ' Call order fixes 登録seq番号: the three 入所理由 values are stored with 1, 2 and 3 in
                ' the order written here.
                addHistory(adoObj, fldName, "市役所からの委託・平成12年4月1日～介護保険適用", seqNo)
                addHistory(adoObj, fldName, "自宅での介護困難の為", seqNo)
                addHistory(adoObj, fldName, "養護老人ホームでの対応が困難な為", seqNo)

                ' After the reset, the five 退所理由 values get 1 through 5, so ケアハウス入所の為 ends up with
                ' 5.
                fldName = "預り金_退所理由"
                seqNo = 0
                addHistory(adoObj, fldName, "転苑の為", seqNo)
                addHistory(adoObj, fldName, "在宅復帰", seqNo)
                addHistory(adoObj, fldName, "長期入院", seqNo)
                addHistory(adoObj, fldName, "死亡", seqNo)
                addHistory(adoObj, fldName, "ケアハウス入所の為", seqNo)

                ' The 措置機関 group has fourteen values numbered 1 to 14. Inserting a value mid-list
                ' shifts the number of every value after it on the next run.
                fldName = "預り金_措置機関"
                seqNo = 0
                addHistory(adoObj, fldName, "市川市役所在宅支援課(市川市)", seqNo)
                addHistory(adoObj, fldName, "市川市役所高齢者福祉課(市川市)", seqNo)
                addHistory(adoObj, fldName, "船橋市役所高齢者福祉課(船橋市)", seqNo)
                addHistory(adoObj, fldName, "松戸市役所高齢者福祉課(松戸市)", seqNo)
                addHistory(adoObj, fldName, "市川市旧措置者", seqNo)
                addHistory(adoObj, fldName, "松戸市旧措置者", seqNo)
                addHistory(adoObj, fldName, "船橋市旧措置者", seqNo)
                addHistory(adoObj, fldName, "介護保険での入所・保険者市川市", seqNo)
                addHistory(adoObj, fldName, "介護保険での入所・保険者松戸市", seqNo)
                addHistory(adoObj, fldName, "介護保険での入所・保険者船橋市", seqNo)
                addHistory(adoObj, fldName, "介護保険での入所・保険者習志野市", seqNo)
                addHistory(adoObj, fldName, "介護保険での入所・保険者浦安市", seqNo)
                addHistory(adoObj, fldName, "介護保険での入所・保険者印西市", seqNo)
                addHistory(adoObj, fldName, "介護保険での入所・保険者ひたちなか市", seqNo)

                ' The same value text may appear in several groups; 普通 is in 視力, 聴力, 言葉 and 対人関係.
                ' Rows differ by 項目名, so each copy has its own sequence number: 普通 is 1 here but 2
                ' under 対人関係.
                fldName = "預り金_視力"
                seqNo = 0
                addHistory(adoObj, fldName, "普通", seqNo)
                addHistory(adoObj, fldName, "見え難い", seqNo)
                addHistory(adoObj, fldName, "全盲", seqNo)
                addHistory(adoObj, fldName, "確認困難", seqNo)
                addHistory(adoObj, fldName, "普通(めがね使用)", seqNo)
                addHistory(adoObj, fldName, "普通だが視野狭窄あり", seqNo)

                ' 聴力 values run 1 to 4, with 確認困難 stored as 4, the same number it has under 視力.
                fldName = "預り金_聴力"
                seqNo = 0
                addHistory(adoObj, fldName, "普通", seqNo)
                addHistory(adoObj, fldName, "やや難聴", seqNo)
                addHistory(adoObj, fldName, "難聴", seqNo)
                addHistory(adoObj, fldName, "確認困難", seqNo)

                fldName = "預り金_言葉"
                seqNo = 0
                addHistory(adoObj, fldName, "普通", seqNo)
                addHistory(adoObj, fldName, "少し不自由", seqNo)
                addHistory(adoObj, fldName, "不自由", seqNo)

                ' 褥そう stores 無 as 1, 有 as 2 and 有(仙骨部) as 3.
                fldName = "預り金_褥そう"
                seqNo = 0
                addHistory(adoObj, fldName, "無", seqNo)
                addHistory(adoObj, fldName, "有", seqNo)
                addHistory(adoObj, fldName, "有(仙骨部)", seqNo)

                ' おむつ使用 stores 無 as 1 and the four entries after it as 2 to 5 in the order listed.
                fldName = "預り金_おむつ使用"
                seqNo = 0
                addHistory(adoObj, fldName, "無", seqNo)
                addHistory(adoObj, fldName, "有(昼夜)", seqNo)
                addHistory(adoObj, fldName, "有(夜のみ)", seqNo)
                addHistory(adoObj, fldName, "昼夜紙オムツ(+パット)", seqNo)
                addHistory(adoObj, fldName, "昼夜紙パンツ(+パット)", seqNo)

                ' A group with a single value still resets seqNo, so its only value is stored with
                ' 1.
                fldName = "預り金_性格_その他"
                seqNo = 0
                addHistory(adoObj, fldName, "少々言葉が乱暴で口が悪い", seqNo)

                fldName = "預り金_対人関係"
                seqNo = 0
                addHistory(adoObj, fldName, "拒否的", seqNo)
                addHistory(adoObj, fldName, "普通", seqNo)
                addHistory(adoObj, fldName, "強調的", seqNo)

                ' 記憶障害 and the eight groups after it, through 徘徊, each receive the same three
                ' values 軽度, 中度 and 重度, numbered 1, 2 and 3 under their own 項目名.
                fldName = "預り金_記憶障害"
                seqNo = 0
                addHistory(adoObj, fldName, "軽度", seqNo)
                addHistory(adoObj, fldName, "中度", seqNo)
                addHistory(adoObj, fldName, "重度", seqNo)

                fldName = "預り金_失見当"
                seqNo = 0
                addHistory(adoObj, fldName, "軽度", seqNo)
                addHistory(adoObj, fldName, "中度", seqNo)
                addHistory(adoObj, fldName, "重度", seqNo)

                fldName = "預り金_攻撃的行為"
                seqNo = 0
                addHistory(adoObj, fldName, "軽度", seqNo)
                addHistory(adoObj, fldName, "中度", seqNo)
                addHistory(adoObj, fldName, "重度", seqNo)

                fldName = "預り金_不穏行為"
                seqNo = 0
                addHistory(adoObj, fldName, "軽度", seqNo)
                addHistory(adoObj, fldName, "中度", seqNo)
                addHistory(adoObj, fldName, "重度", seqNo)

                fldName = "預り金_自傷行為"
                seqNo = 0
                addHistory(adoObj, fldName, "軽度", seqNo)
                addHistory(adoObj, fldName, "中度", seqNo)
                addHistory(adoObj, fldName, "重度", seqNo)

                fldName = "預り金_不潔行為"
                seqNo = 0
                addHistory(adoObj, fldName, "軽度", seqNo)
                addHistory(adoObj, fldName, "中度", seqNo)
                addHistory(adoObj, fldName, "重度", seqNo)

                fldName = "預り金_火の扱い"
                seqNo = 0
                addHistory(adoObj, fldName, "軽度", seqNo)
                addHistory(adoObj, fldName, "中度", seqNo)
                addHistory(adoObj, fldName, "重度", seqNo)

                fldName = "預り金_失禁"
                seqNo = 0
                addHistory(adoObj, fldName, "軽度", seqNo)
                addHistory(adoObj, fldName, "中度", seqNo)
                addHistory(adoObj, fldName, "重度", seqNo)

                fldName = "預り金_徘徊"
                seqNo = 0
                addHistory(adoObj, fldName, "軽度", seqNo)
                addHistory(adoObj, fldName, "中度", seqNo)
                addHistory(adoObj, fldName, "重度", seqNo)

                ' 歩行 values are numbered 1 to 5 in the order listed, from 自力歩行 to 車イス(自力).
                fldName = "預り金_歩行"
                seqNo = 0
                addHistory(adoObj, fldName, "自力歩行", seqNo)
                addHistory(adoObj, fldName, "歩行器", seqNo)
                addHistory(adoObj, fldName, "ツェ", seqNo)
                addHistory(adoObj, fldName, "車イス(全介助)", seqNo)
                addHistory(adoObj, fldName, "車イス(自力)", seqNo)

                ' 排泄_昼 and 排泄_夜 hold identical value lists under different 項目名, so each gets its
                ' own five rows numbered 1 to 5.
                fldName = "預り金_排泄_昼"
                seqNo = 0
                addHistory(adoObj, fldName, "トイレ(自力)", seqNo)
                addHistory(adoObj, fldName, "トイレ(一部介助)", seqNo)
                addHistory(adoObj, fldName, "ＰＴ(自力)", seqNo)
                addHistory(adoObj, fldName, "ＰＴ(一部介助)", seqNo)
                addHistory(adoObj, fldName, "おむつ", seqNo)

                fldName = "預り金_排泄_夜"
                seqNo = 0
                addHistory(adoObj, fldName, "トイレ(自力)", seqNo)
                addHistory(adoObj, fldName, "トイレ(一部介助)", seqNo)
                addHistory(adoObj, fldName, "ＰＴ(自力)", seqNo)
                addHistory(adoObj, fldName, "ＰＴ(一部介助)", seqNo)
                addHistory(adoObj, fldName, "おむつ", seqNo)

                fldName = "預り金_食事"
                seqNo = 0
                addHistory(adoObj, fldName, "自力", seqNo)
                addHistory(adoObj, fldName, "一部介助", seqNo)
                addHistory(adoObj, fldName, "全介助", seqNo)

                ' 入浴 has seven values, so 機械浴, the last one, is stored with 7.
                fldName = "預り金_入浴"
                seqNo = 0
                addHistory(adoObj, fldName, "一般浴(自力)", seqNo)
                addHistory(adoObj, fldName, "一般浴(一部介助)", seqNo)
                addHistory(adoObj, fldName, "一般浴(全介助)", seqNo)
                addHistory(adoObj, fldName, "リフト浴(自力)", seqNo)
                addHistory(adoObj, fldName, "リフト浴(一部介助)", seqNo)
                addHistory(adoObj, fldName, "リフト浴(全介助)", seqNo)
                addHistory(adoObj, fldName, "機械浴", seqNo)

                ' 着脱衣 repeats the three values of 食事 under its own 項目名, numbered 1 to 3 again.
                fldName = "預り金_着脱衣"
                seqNo = 0
                addHistory(adoObj, fldName, "自力", seqNo)
                addHistory(adoObj, fldName, "一部介助", seqNo)
                addHistory(adoObj, fldName, "全介助", seqNo)

                ' The 年金名称 group has 31 values numbered 1 to 31 in call order.
                fldName = "預り金_年金名称"
                seqNo = 0
                addHistory(adoObj, fldName, "国家公務員共済組合年金", seqNo)
                addHistory(adoObj, fldName, "国年老齢年金", seqNo)
                addHistory(adoObj, fldName, "国年通算老齢年金", seqNo)
                addHistory(adoObj, fldName, "国厚老齢年金", seqNo)
                addHistory(adoObj, fldName, "国厚遺族年金", seqNo)
                addHistory(adoObj, fldName, "国厚老齢基礎年金", seqNo)
                addHistory(adoObj, fldName, "国厚障害基礎年金", seqNo)
                addHistory(adoObj, fldName, "厚年老齢年金", seqNo)
                addHistory(adoObj, fldName, "厚年通算老齢年金", seqNo)
                addHistory(adoObj, fldName, "厚年遺族年金", seqNo)
                addHistory(adoObj, fldName, "日本鉄道共済組合遺族年金", seqNo)
                addHistory(adoObj, fldName, "公立学校共済組合遺族年金", seqNo)
                addHistory(adoObj, fldName, "国年老齢福祉年金", seqNo)
                addHistory(adoObj, fldName, "恩給", seqNo)
                addHistory(adoObj, fldName, "国家公務員共済遺族年金", seqNo)
                addHistory(adoObj, fldName, "生活保護", seqNo)
                addHistory(adoObj, fldName, "無年金", seqNo)
                addHistory(adoObj, fldName, "共済年金退職年金", seqNo)
                addHistory(adoObj, fldName, "労災保険年金", seqNo)
                addHistory(adoObj, fldName, "神奈川県鉄工業厚生年金基金", seqNo)
                addHistory(adoObj, fldName, "国年障害年金", seqNo)
                addHistory(adoObj, fldName, "共済年金遺族年金", seqNo)
                addHistory(adoObj, fldName, "厚年基金連合会通算年金", seqNo)
                addHistory(adoObj, fldName, "後楽園厚生年金基金", seqNo)
                addHistory(adoObj, fldName, "東京都職員共済組合", seqNo)
                addHistory(adoObj, fldName, "日本私立学校復興遺族年金", seqNo)
                addHistory(adoObj, fldName, "遺族年金", seqNo)
                addHistory(adoObj, fldName, "地方公務員共済年金遺族年金", seqNo)
                addHistory(adoObj, fldName, "厚生年金保険", seqNo)
                addHistory(adoObj, fldName, "退職年金", seqNo)
                addHistory(adoObj, fldName, "厚年障害年金", seqNo)

                ' 保険証_名称 values are numbered 1 to 15. 生活保護 also appears in 年金名称, where it is a
                ' separate row under that other 項目名 with its own number.
                fldName = "預り金_保険証_名称"
                seqNo = 0
                addHistory(adoObj, fldName, "国保・市川市", seqNo)
                addHistory(adoObj, fldName, "国保・松戸市", seqNo)
                addHistory(adoObj, fldName, "国保・船橋市", seqNo)
                addHistory(adoObj, fldName, "国保・袖ヶ浦市", seqNo)
                addHistory(adoObj, fldName, "国保・浦安市", seqNo)
                addHistory(adoObj, fldName, "社保・政府管掌", seqNo)
                addHistory(adoObj, fldName, "社保・組合", seqNo)
                addHistory(adoObj, fldName, "生活保護", seqNo)
                addHistory(adoObj, fldName, "国保・習志野市", seqNo)
                addHistory(adoObj, fldName, "国保退職・松戸市", seqNo)
                addHistory(adoObj, fldName, "社保・市町村職員共済組合", seqNo)
                addHistory(adoObj, fldName, "国保・千葉県薬剤師国民健康保険組合", seqNo)
                addHistory(adoObj, fldName, "国保・印西市", seqNo)
                addHistory(adoObj, fldName, "国保・東京土建国民健康保険組合", seqNo)
                addHistory(adoObj, fldName, "国保・茨城県ひたちなか市", seqNo)


                ' The 障害者手帳_名称 group has 43 values numbered 1 to 43. Values are stored exactly as
                ' written, including full-width spaces and parentheses, so any comparison against
                ' them has to match character for character.
                fldName = "預り金_障害者手帳_名称"
                seqNo = 0
                addHistory(adoObj, fldName, "慢性関節リウマチによる四肢体幹機能障害", seqNo)
                addHistory(adoObj, fldName, "変形性脊髄性", seqNo)
                addHistory(adoObj, fldName, "疾病による両上肢機能全廃　１級", seqNo)
                addHistory(adoObj, fldName, "左上肢軽度機能障害　７級", seqNo)
                addHistory(adoObj, fldName, "疾病による右上肢機能全廃　２級", seqNo)
                addHistory(adoObj, fldName, "体幹の機能障害により座っている事ができないもの（右下肢全廃含む）　１級", seqNo)
                addHistory(adoObj, fldName, "労災による体幹機能障害（両下肢）", seqNo)
                addHistory(adoObj, fldName, "疾病による左上肢機能全廃　２級", seqNo)
                addHistory(adoObj, fldName, "左下肢機能全廃　３級", seqNo)
                addHistory(adoObj, fldName, "疾病による体幹機能障害（両下肢含む）　２級", seqNo)
                addHistory(adoObj, fldName, "左上肢機能障害　３級", seqNo)
                addHistory(adoObj, fldName, "右下肢全廃　３級", seqNo)
                addHistory(adoObj, fldName, "疾病による左上肢機能の著しい障害　３級", seqNo)
                addHistory(adoObj, fldName, "両下肢機能の著しい障害　２級", seqNo)
                addHistory(adoObj, fldName, "疾病による両下肢機能全廃", seqNo)
                addHistory(adoObj, fldName, "体幹の機能障害（右下肢含む）　３級", seqNo)
                addHistory(adoObj, fldName, "言語障害の著しい障害　４級", seqNo)
                addHistory(adoObj, fldName, "疾病による体幹の機能障害により座っている事ができない（両下肢含む）　１級", seqNo)
                addHistory(adoObj, fldName, "右無眼球症　左老人性白内障視力右眼0　左眼0.15", seqNo)
                addHistory(adoObj, fldName, "体幹の機能障害にり立ち上がる事が困難なもの（左下肢全廃含む）　２級", seqNo)
                addHistory(adoObj, fldName, "疾病による両下肢機能障害", seqNo)
                addHistory(adoObj, fldName, "右眼角膜剥離白斑並びに虹彩前癒着、左眼弱視　視力　右15㎝／手動　左矯正0.00", seqNo)
                addHistory(adoObj, fldName, "事故及び疾病による両下肢機能の著しい障害", seqNo)
                addHistory(adoObj, fldName, "疾病による左上肢機能障害　３級", seqNo)
                addHistory(adoObj, fldName, "体幹の機能障害により歩行が困難なもの", seqNo)
                addHistory(adoObj, fldName, "脳梗塞による左片マヒ（体幹機能障害）", seqNo)
                addHistory(adoObj, fldName, "疾病による（体幹機能障害）", seqNo)
                addHistory(adoObj, fldName, "右下肢機能障害　４級", seqNo)
                addHistory(adoObj, fldName, "バージャー氏病による左下腿の1/2以上欠損　４級", seqNo)
                addHistory(adoObj, fldName, "疾病による家庭内での日常生活活動が著しく制限される呼吸器機能障害　３級", seqNo)
                addHistory(adoObj, fldName, "脳出血による右下肢機能障害・左上肢軽度機能障害", seqNo)
                addHistory(adoObj, fldName, "事故による左下肢機能障害", seqNo)
                addHistory(adoObj, fldName, "事故による左股関節及び膝関節軽度機能障害", seqNo)
                addHistory(adoObj, fldName, "疾病による視力　右眼0　左眼0.02", seqNo)
                addHistory(adoObj, fldName, "療育手帳　Ｂの１", seqNo)
                addHistory(adoObj, fldName, "疾病による体幹機能障害により立ち上がる事が困難・左上肢機能全廃", seqNo)
                addHistory(adoObj, fldName, "事故による右下肢機能全廃", seqNo)
                addHistory(adoObj, fldName, "疾病による両上肢機能の著しい障害（２級）", seqNo)
                addHistory(adoObj, fldName, "右股関節機能全廃（４級）", seqNo)
                addHistory(adoObj, fldName, "事故による左股関節機能全廃", seqNo)
                addHistory(adoObj, fldName, "疾病による体幹機能障害（右下肢含む）", seqNo)
                addHistory(adoObj, fldName, "疾病による右方麻痺（体幹機能障害）", seqNo)
                addHistory(adoObj, fldName, "体幹の機能障害により坐位を保つ事が困難なもの（左下肢全廃含む）（2級）", seqNo)

                ' 預金種別 is the last group: 普通預金 gets 1 and 定期預金 gets 2.
                fldName = "預り金_預金種別"
                seqNo = 0
                addHistory(adoObj, fldName, "普通預金", seqNo)
                addHistory(adoObj, fldName, "定期預金", seqNo)

                ' Called once after the last pick-list row is appended, while the recordset is
                ' still on M_履歴. It has to come before GetRs_Update moves the object to the bank
                ' table.
                .Update()

                'カナ口座銀行とカナ口座支店を作成

                adoObj.ExecCmd(String.Format("Delete From [{0}]", "銀行マスタTBL"), False)

                ' Opened with an empty filter right after the bank table is cleared, as the
                ' recordset addBank appends into.
                adoObj.GetRs_Update("銀行マスタTBL", "")

                ' Bank codes are four-character strings with leading zeros kept, such as 0008.
                ' addBank derives each primary key by appending _0, giving 0008_0.
                addBank(adoObj, "0134", "千葉銀行")
                addBank(adoObj, "0135", "千葉興業銀行")
                addBank(adoObj, "0008", "三菱東京UFJ銀行")
                addBank(adoObj, "0522", "京葉銀行")
                addBank(adoObj, "1262", "東京ベイ信金")
                addBank(adoObj, "4959", "市川市農業協同組合")
                addBank(adoObj, "9900", "郵便局")

                ' addBank already calls Update after each row; this call follows the last one,
                ' before the recordset is reopened on the branch table.
                .Update()


                ' Branches are cleared and reloaded after the banks. Each references its bank
                ' through the same _0-suffixed key that addBank built.
                adoObj.ExecCmd(String.Format("Delete From [{0}]", "支店マスタTBL"), False)
                adoObj.GetRs_Update("支店マスタTBL", "")

                ' Each bank that has branches first gets a row with an empty branch code and name,
                ' whose key becomes 0522_0.000_0. Banks 0135, 1262 and 9900 get no branch rows at
                ' all.
                addSiten(adoObj, "0522", "", "")
                ' A real branch key joins the bank key and the branch code: bank 0522 with branch
                ' 153 gives 0522_0.153_0.
                addSiten(adoObj, "0522", "153", "北方")
                addSiten(adoObj, "0522", "171", "市川")
                addSiten(adoObj, "0522", "151", "本八幡")

                addSiten(adoObj, "0134", "", "")
                addSiten(adoObj, "0134", "011", "市川")
                addSiten(adoObj, "0134", "053", "高塚")
                addSiten(adoObj, "0134", "014", "中山")
                addSiten(adoObj, "0134", "068", "八柱")
                addSiten(adoObj, "0134", "012", "本八幡")

                addSiten(adoObj, "0008", "", "")
                ' Branch code 053 also appears under bank 0134. The keys stay distinct
                ' (0134_0.053_0 versus 0008_0.053_0) because the bank key is part of each.
                addSiten(adoObj, "0008", "053", "八幡")
                addSiten(adoObj, "0008", "387", "市川八幡")

                addSiten(adoObj, "4959", "", "")
                addSiten(adoObj, "4959", "004", "大柏")
                ' addSiten does not call Update itself. This is the only Update after the branch
                ' appends, and it comes before the recordset is reopened on K_管理情報.
                .Update()

                ' Opens K_管理情報 with no filter and sets fields without calling Append, so the dates
                ' go into the row the recordset is positioned on rather than into a new row.
                .GetRs_Update("K_管理情報", "")
                ' Both dates get the same value: Date.MinValue passed through the d日付関係.西暦YMDHMS
                ' helper, with the result converted back to a Date by CDate.
                .SetDate("銀行マスタ_更新日", CDate(fc.d日付関係.西暦YMDHMS(Date.MinValue)))
                .SetDate("支店マスタ_更新日", CDate(fc.d日付関係.西暦YMDHMS(Date.MinValue)))
                .Update()

                ' The 摘要 table is cleared last and refilled after being opened with an empty
                ' filter.
                adoObj.ExecCmd(String.Format("Delete From [{0}]", "預り金_摘要TBL"), False)

                adoObj.GetRs_Update("預り金_摘要TBL", "")

                ' PK_摘要コード is the four-digit code as a string. Codes need not be contiguous; 2002,
                ' 2003 and 2008 are unused. Because every code has four digits, text order and
                ' numeric order agree.
                addTekiyo(adoObj, "1002", "京葉銀行北方支店入金")
                addTekiyo(adoObj, "1003", "京葉銀行北方支店払出")
                addTekiyo(adoObj, "1013", "浦安市川市民病院")
                addTekiyo(adoObj, "1017", "水島耳鼻咽喉科")
                addTekiyo(adoObj, "1999", "送料")
                '　↓　ここからコード変換表出力項目
                addTekiyo(adoObj, "2000", "あさひ内科（3月分）")
                addTekiyo(adoObj, "2001", "タカツカ薬局（3月分）")
                addTekiyo(adoObj, "2004", "ケーヨーアポロ薬局・薬剤負担金")
                addTekiyo(adoObj, "2005", "大野中央病院・診察料")
                addTekiyo(adoObj, "2006", "大野中央病院・保証金")
                addTekiyo(adoObj, "2007", "大野中央病院・保証金戻り")
                ' Description text is stored verbatim, trailing full-width spaces included, as
                ' here and under 3013 and 3021. A lookup by exact text has to include those
                ' spaces.
                addTekiyo(adoObj, "2009", "日本海綿業㈱・リース料　")
                addTekiyo(adoObj, "2010", "大野中央病院・医療品")
                addTekiyo(adoObj, "2011", "さくら薬局・保険調剤代")
                addTekiyo(adoObj, "2012", "吉岡医院・診察料")
                addTekiyo(adoObj, "2013", "市川総合病院・診察料")
                addTekiyo(adoObj, "2014", "西葛西歯科室訪問歯科診療")
                addTekiyo(adoObj, "2015", "松戸市立病院・診察費")
                addTekiyo(adoObj, "2016", "大野中央病院・文書料")
                addTekiyo(adoObj, "2017", "長谷川商事")
                addTekiyo(adoObj, "2018", "市川市総合病院駐車場代")
                addTekiyo(adoObj, "2019", "東松戸病院・診察料")
                addTekiyo(adoObj, "2020", "千葉西病院・入院費")
                addTekiyo(adoObj, "2021", "一条会病院入院費保証金")
                addTekiyo(adoObj, "2022", "一条会病院診察料")
                addTekiyo(adoObj, "2023", "生活扶助費")
                addTekiyo(adoObj, "2024", "岩田接骨医院・治療費")
                addTekiyo(adoObj, "2025", "大野中央病院・入院費")
                addTekiyo(adoObj, "2026", "加藤医院・診察料")
                addTekiyo(adoObj, "2027", "大野中央病院・売店")
                addTekiyo(adoObj, "2028", "斉藤眼科産婦人科")
                addTekiyo(adoObj, "2029", "大野中央病院入院費")
                addTekiyo(adoObj, "2030", "タカツカ薬局・医療品")
                addTekiyo(adoObj, "2031", "訪問歯科・診察料")
                addTekiyo(adoObj, "2032", "松戸神経内科・診察料")
                addTekiyo(adoObj, "2033", "㈱うめの")
                addTekiyo(adoObj, "2034", "ダイエー")
                addTekiyo(adoObj, "2035", "ららぽーと")
                addTekiyo(adoObj, "2036", "サンオー")
                ' The same text can sit under different codes, as 診断書料 does here and under 9004. A
                ' lookup by text alone is therefore ambiguous, while the code stays unique.
                addTekiyo(adoObj, "2037", "診断書料")
                addTekiyo(adoObj, "2038", "お経料")
                addTekiyo(adoObj, "2039", "サトームセン")
                addTekiyo(adoObj, "2040", "㈱栄水社")
                addTekiyo(adoObj, "2041", "滝沢医院・診察料")
                addTekiyo(adoObj, "2042", "緊急搬送代")
                addTekiyo(adoObj, "2043", "国府台病院・駐車代")
                addTekiyo(adoObj, "2044", "日本ウエルチェアー")
                addTekiyo(adoObj, "2045", "ファンケル")
                addTekiyo(adoObj, "2046", "訪問歯科（追加支払い分）")
                addTekiyo(adoObj, "2047", "宇田川皮フ科クリニック")
                addTekiyo(adoObj, "2048", "シャポー")
                addTekiyo(adoObj, "2049", "花樹・花代")
                addTekiyo(adoObj, "2050", "ファーマシー")
                addTekiyo(adoObj, "2051", "あさひ治療院")
                addTekiyo(adoObj, "2052", "サンキ")
                addTekiyo(adoObj, "2053", "江東区より")
                addTekiyo(adoObj, "2054", "伊賀屋")
                addTekiyo(adoObj, "2055", "だるま薬局")
                addTekiyo(adoObj, "2056", "ドラッグストアースマイル")
                addTekiyo(adoObj, "2057", "東京病院松飛台・診察料")
                addTekiyo(adoObj, "2058", "東京病院松飛台・保証金")
                addTekiyo(adoObj, "2059", "介護タクシー")
                addTekiyo(adoObj, "2060", "東京病院松飛台・入院費")
                addTekiyo(adoObj, "2061", "市川東病院")
                addTekiyo(adoObj, "2062", "ハニーズ")
                addTekiyo(adoObj, "2063", "フィールズ")
                addTekiyo(adoObj, "2064", "株)協和ウェルネス")
                addTekiyo(adoObj, "2068", "パシオス")
                addTekiyo(adoObj, "2069", "(有)武藤自動車タクシー")
                addTekiyo(adoObj, "2070", "下水道使用料金")
                addTekiyo(adoObj, "3000", "新聞・購読料")
                addTekiyo(adoObj, "3001", "青空喫茶")
                addTekiyo(adoObj, "3002", "みかどや・お菓子代")
                addTekiyo(adoObj, "3003", "マルエツ")
                addTekiyo(adoObj, "3004", "霊園使用料")
                addTekiyo(adoObj, "3005", "オリンピック")
                addTekiyo(adoObj, "3006", "京葉銀行より")
                addTekiyo(adoObj, "3007", "おむつ証明代")
                addTekiyo(adoObj, "3008", "医療用品　市川病院")
                addTekiyo(adoObj, "3009", "マツモトキヨシ")
                addTekiyo(adoObj, "3010", "セノバコーポレーション")
                addTekiyo(adoObj, "3011", "クリーニング代")
                addTekiyo(adoObj, "3012", "（株）　シルバーとつぷ")
                addTekiyo(adoObj, "3013", "駐車代　　")
                addTekiyo(adoObj, "3014", "電話代")
                addTekiyo(adoObj, "3015", "ファッションセンターしまむら")
                addTekiyo(adoObj, "3016", "（株）アプロン東京")
                addTekiyo(adoObj, "3017", "ＳＥＩＹＵ")
                addTekiyo(adoObj, "3018", "船橋労働基準局より")
                addTekiyo(adoObj, "3019", "銀座ハーバー")
                addTekiyo(adoObj, "3020", "クレリッチ（株）")
                addTekiyo(adoObj, "3021", "介護保険料　　")
                addTekiyo(adoObj, "3022", "百円均一")
                addTekiyo(adoObj, "3023", "高春園")
                addTekiyo(adoObj, "3024", "千葉銀行より")
                addTekiyo(adoObj, "3025", "郵便局より戻り")
                addTekiyo(adoObj, "3026", "はがき代")
                addTekiyo(adoObj, "3027", "習志野市より")
                addTekiyo(adoObj, "3028", "市・県民税")
                addTekiyo(adoObj, "3029", "ハイテクサービス（株）")
                addTekiyo(adoObj, "3030", "ベリタス販売（株）")
                addTekiyo(adoObj, "3031", "インフルエンザ接種料")
                addTekiyo(adoObj, "3032", "㈱ヘルシーネットワーク")
                addTekiyo(adoObj, "3033", "万花・花代")
                addTekiyo(adoObj, "3034", "藍屋")
                addTekiyo(adoObj, "3035", "喜久寿司")
                addTekiyo(adoObj, "3036", "正美鮨")
                addTekiyo(adoObj, "3037", "江戸銀　")
                addTekiyo(adoObj, "3038", "京葉銀行へ")
                addTekiyo(adoObj, "3039", "（株）ライフコーポレーション")
                addTekiyo(adoObj, "3040", "マツヤ")
                addTekiyo(adoObj, "3041", "ドン・キホーテ")
                addTekiyo(adoObj, "3042", "日本エンゼル株式会社")
                addTekiyo(adoObj, "3043", "東京歯科大学市川総合病院･診察料")
                addTekiyo(adoObj, "3044", "（株）ガット・リハビリイ")
                addTekiyo(adoObj, "3045", "㈱フジイ・葬儀代")
                addTekiyo(adoObj, "3046", "八幡家政婦紹介所")
                addTekiyo(adoObj, "3047", "（株）タケヤ")
                addTekiyo(adoObj, "3048", "ふるさとフェア産直ショッピング")
                addTekiyo(adoObj, "3049", "ワイズマート")
                addTekiyo(adoObj, "3050", "郵便局（切手、はがきｅｔｃ）")
                addTekiyo(adoObj, "3051", "有）サンショップ")
                addTekiyo(adoObj, "3052", "香典代")
                addTekiyo(adoObj, "3053", "印鑑登録料")
                addTekiyo(adoObj, "3054", "明治生命保険")
                addTekiyo(adoObj, "3055", "いわい")
                addTekiyo(adoObj, "3056", "祝儀袋")
                addTekiyo(adoObj, "3057", "ＡＢＳ卸売りセンター")
                addTekiyo(adoObj, "3058", "すし松")
                addTekiyo(adoObj, "3059", "リブレ京成")
                addTekiyo(adoObj, "3060", "つきじ植むら")
                addTekiyo(adoObj, "3061", "ジュース代")
                addTekiyo(adoObj, "3062", "銀のさら")
                addTekiyo(adoObj, "3063", "中央信託銀行預金利息")
                addTekiyo(adoObj, "3064", "サンクス")
                addTekiyo(adoObj, "3065", "新東京病院　診察料")
                addTekiyo(adoObj, "3066", "介護保険料過払い分戻り")
                addTekiyo(adoObj, "3067", "ヤクルト")
                addTekiyo(adoObj, "3068", "ヤマダ電機")
                addTekiyo(adoObj, "3069", "ジャスコ")
                addTekiyo(adoObj, "3070", "ウェルシア")
                addTekiyo(adoObj, "3071", "ポプラ")
                addTekiyo(adoObj, "3072", "コクミン薬局")
                addTekiyo(adoObj, "3073", "オージオ化粧品")
                addTekiyo(adoObj, "3074", "コジマ")
                addTekiyo(adoObj, "3075", "ケーズデンキ")
                addTekiyo(adoObj, "3076", "サンテドラッグ")
                addTekiyo(adoObj, "3077", "オオノヤ薬局")
                addTekiyo(adoObj, "3078", "ローソン")
                addTekiyo(adoObj, "3079", "ピップトウキョウ㈱")
                addTekiyo(adoObj, "3080", "㈱ジャパン")
                addTekiyo(adoObj, "3081", "市川市役所（市民税証明ｅｔｃ）")
                addTekiyo(adoObj, "3082", "カメラのキタムラ")
                addTekiyo(adoObj, "3083", "テレビナビ")
                addTekiyo(adoObj, "3084", "ＳＨＯＰ　９９")
                addTekiyo(adoObj, "3085", "ショッピング　フジキ")
                addTekiyo(adoObj, "3086", "㈱ｴﾑ･ｱｲ･ｼｰ（行徳総合リース代）")
                addTekiyo(adoObj, "3087", "ベルクス")
                addTekiyo(adoObj, "3088", "ラオックス")
                addTekiyo(adoObj, "3089", "㈱さくらや")
                addTekiyo(adoObj, "3090", "ライフ")
                addTekiyo(adoObj, "3091", "㈱サンベルクス")
                addTekiyo(adoObj, "3092", "すばる書店")
                addTekiyo(adoObj, "3093", "さくらんぼ")
                addTekiyo(adoObj, "3094", "ニッポンコウアＬＴ")
                addTekiyo(adoObj, "3095", "テレビカード戻り")
                addTekiyo(adoObj, "3096", "メルカードＪ")
                addTekiyo(adoObj, "3097", "ﾌｬｰﾏｼｰ　カネコ")
                addTekiyo(adoObj, "3098", "順天堂診察料")
                addTekiyo(adoObj, "3099", "南大野クリニック")
                addTekiyo(adoObj, "4000", "介護保険自己負担分（3月分）")
                addTekiyo(adoObj, "4001", "国民健康保険税　")
                addTekiyo(adoObj, "4002", "固定資産税・都市計画税")
                addTekiyo(adoObj, "4003", "国民健康保険課・戻し")
                addTekiyo(adoObj, "4004", "老人医療・戻し")
                addTekiyo(adoObj, "4005", "障害者支援課・戻し")
                addTekiyo(adoObj, "4006", "市川市夏季見舞金")
                addTekiyo(adoObj, "4007", "敬老祝い金")
                addTekiyo(adoObj, "4008", "千葉県共同募金会")
                addTekiyo(adoObj, "4009", "預金利息")
                addTekiyo(adoObj, "4010", "現金補充")
                addTekiyo(adoObj, "4011", "本人へ")
                addTekiyo(adoObj, "4012", "本人より　")
                addTekiyo(adoObj, "4013", "寮母預かり金")
                addTekiyo(adoObj, "4014", "寮母預り金戻り")
                addTekiyo(adoObj, "4015", "家族より")
                addTekiyo(adoObj, "4016", "家族へ")
                addTekiyo(adoObj, "4017", "理容代（5/21日分）")
                addTekiyo(adoObj, "4018", "送金")
                addTekiyo(adoObj, "4019", "振込手数料")
                addTekiyo(adoObj, "4020", "買い物の為　")
                addTekiyo(adoObj, "4021", "行徳総合病院　入院費　")
                addTekiyo(adoObj, "4022", "あさひマッサージ")
                addTekiyo(adoObj, "4023", "介護保険課・戻し")
                addTekiyo(adoObj, "4024", "船橋市より")
                addTekiyo(adoObj, "4025", "現金へ")
                addTekiyo(adoObj, "4026", "定期預金利息")
                addTekiyo(adoObj, "4027", "日本盛(株）")
                addTekiyo(adoObj, "4028", "日本興亜より")
                addTekiyo(adoObj, "4029", "布団等処分代金")
                addTekiyo(adoObj, "4030", "負担金不足分（13年度）")
                addTekiyo(adoObj, "4031", "ｾｰﾌﾃｨｰﾊﾞｯｸﾞ保護預り")
                addTekiyo(adoObj, "4032", "印西市より")
                addTekiyo(adoObj, "4033", "あさひマッサージ　過払い分戻り")
                addTekiyo(adoObj, "4034", "電気代")
                addTekiyo(adoObj, "4035", "江戸川区より")
                addTekiyo(adoObj, "4036", "普通預金解約")
                addTekiyo(adoObj, "4037", "船橋市へ")
                addTekiyo(adoObj, "4038", "昭和興業(株）葬儀代")
                addTekiyo(adoObj, "4039", "後見人")
                addTekiyo(adoObj, "4040", "保佐人")
                addTekiyo(adoObj, "4041", "おかしのまちおか")
                addTekiyo(adoObj, "4042", "振り込み金訂正")
                addTekiyo(adoObj, "5001", "国民年金・老齢年金")
                addTekiyo(adoObj, "5002", "国民年金・通算老齢年金")
                addTekiyo(adoObj, "5003", "厚生年金・老齢年金")
                addTekiyo(adoObj, "5004", "厚生年金・通算老齢年金")
                addTekiyo(adoObj, "5005", "厚生年金・遺族年金")
                addTekiyo(adoObj, "5006", "厚生年金・通算遺族年金")
                addTekiyo(adoObj, "5007", "国厚年金・老齢基礎年金")
                addTekiyo(adoObj, "5008", "国厚年金・障害基礎年金")
                addTekiyo(adoObj, "5009", "国厚年金・遺族年金")
                addTekiyo(adoObj, "5010", "厚生年金基金連合会")
                addTekiyo(adoObj, "5011", "退年日本電信電話公社")
                addTekiyo(adoObj, "5012", "退年公立学校共済組合年金")
                addTekiyo(adoObj, "5013", "私学教職員共済組合年金")
                addTekiyo(adoObj, "5014", "東京都職員共済組合年金")
                addTekiyo(adoObj, "5015", "国家公務員共済組合年金")
                addTekiyo(adoObj, "5016", "東京金属事業厚生年金基金")
                addTekiyo(adoObj, "5017", "神奈川鉄工業厚生年金基金")
                addTekiyo(adoObj, "5018", "労働者災害補償保険")
                addTekiyo(adoObj, "5019", "日本鉄道共済組合")
                addTekiyo(adoObj, "5020", "郵便局保険料")
                addTekiyo(adoObj, "5021", "国民年金・老齢福祉年金")
                addTekiyo(adoObj, "5022", "恩給")
                addTekiyo(adoObj, "5023", "現金書留")
                addTekiyo(adoObj, "5024", "イトーヨーカドー")
                addTekiyo(adoObj, "5025", "当初預かり金")
                addTekiyo(adoObj, "5026", "ＪＡ市川より")
                addTekiyo(adoObj, "5027", "お楽しみクラブ費用")
                addTekiyo(adoObj, "5028", "(株）松戸萬味")
                addTekiyo(adoObj, "5029", "あさひ内科クリニック戻り")
                addTekiyo(adoObj, "5030", "ハックエクスプレス")
                addTekiyo(adoObj, "5031", "SEIMS")
                addTekiyo(adoObj, "5032", "ＪＡ大柏支店より")
                addTekiyo(adoObj, "5033", "いこい荘負担金（1月分）")
                addTekiyo(adoObj, "5034", "梨（迎米選果場）")
                addTekiyo(adoObj, "5035", "企業年金連合会老齢年金")
                addTekiyo(adoObj, "5036", "業務スーパー")
                addTekiyo(adoObj, "5037", "タイヨー")
                addTekiyo(adoObj, "5050", "後楽園厚生年金基金")
                addTekiyo(adoObj, "5051", "見舞金（市川市より）")
                addTekiyo(adoObj, "5052", "サティー")
                addTekiyo(adoObj, "5053", "いこい荘より")
                addTekiyo(adoObj, "5054", "住友信託銀行")
                addTekiyo(adoObj, "5055", "NEWDAYS")
                addTekiyo(adoObj, "5056", "市役所出納")
                addTekiyo(adoObj, "5057", "ハートケア市川")
                addTekiyo(adoObj, "5058", "松戸市社会福祉協議会")
                addTekiyo(adoObj, "5059", "ヤマダ電機")
                addTekiyo(adoObj, "5060", "スーパーヤマイチ")
                addTekiyo(adoObj, "5061", "SHOE　PLAZA")
                addTekiyo(adoObj, "5062", "Mr Max")
                addTekiyo(adoObj, "5063", "ニューイースト")
                addTekiyo(adoObj, "5064", "ダイヤ工業")
                addTekiyo(adoObj, "5100", "ジャパンミート")
                addTekiyo(adoObj, "5101", "マリモ松戸プラーレ")
                addTekiyo(adoObj, "5102", "ジェーソン")
                addTekiyo(adoObj, "5103", "Green Gables Family")
                addTekiyo(adoObj, "5104", "ＯＫ")
                addTekiyo(adoObj, "5105", "船橋立医療センター")
                addTekiyo(adoObj, "5106", "本人口座へ振込")
                addTekiyo(adoObj, "5107", "山口皮膚科医院")
                addTekiyo(adoObj, "5108", "(株)ミヤマ　")
                addTekiyo(adoObj, "5109", "フレッシュシャポレ")
                addTekiyo(adoObj, "5110", "（株）セラピー")
                addTekiyo(adoObj, "5111", "クイーンズ　伊勢丹")
                addTekiyo(adoObj, "5112", "東武ストア")
                addTekiyo(adoObj, "5113", "島忠ホームセンター")
                '　↓　ここからコード変換表未出力項目
                addTekiyo(adoObj, "9000", "ご香典")
                addTekiyo(adoObj, "9001", "大キ園（梨代）")
                addTekiyo(adoObj, "9002", "負担金戻り")
                addTekiyo(adoObj, "9003", "天心聖教・会費")
                addTekiyo(adoObj, "9004", "診断書料")
                addTekiyo(adoObj, "9005", "湯本皮膚科")
                addTekiyo(adoObj, "9006", "買い物残金")
                addTekiyo(adoObj, "9007", "おはじめ")
                addTekiyo(adoObj, "9008", "人吉予科練年会費")
                addTekiyo(adoObj, "9009", "松戸市より")
                addTekiyo(adoObj, "9010", "歳末たすけあい見舞金")
                addTekiyo(adoObj, "9011", "志野木（手ぬぐい代）")
                addTekiyo(adoObj, "9012", "（有）英商事")
                addTekiyo(adoObj, "9013", "千葉市障害福祉")
                addTekiyo(adoObj, "9014", "浅野屋（お菓子代）")
                addTekiyo(adoObj, "9015", "園田神仏具店")
                addTekiyo(adoObj, "9016", "松屋の飴総本店")
                addTekiyo(adoObj, "9017", "セブンイレブン")
                addTekiyo(adoObj, "9018", "ユニディ")
                addTekiyo(adoObj, "9019", "ケーヨーデイツー")
                addTekiyo(adoObj, "9020", "お年玉袋")
                addTekiyo(adoObj, "9021", "三光社")
                addTekiyo(adoObj, "9022", "読売通信販売")
                addTekiyo(adoObj, "9023", "くすりの福太郎")
                addTekiyo(adoObj, "9024", "(有)ときわ平葬儀社")
                addTekiyo(adoObj, "9025", "固定資産税・戻し")
                addTekiyo(adoObj, "9026", "宇田川皮膚科クリニック")
                addTekiyo(adoObj, "9027", "ユニクロ")
                addTekiyo(adoObj, "9028", "東京電話")
                addTekiyo(adoObj, "9029", "（株）万葉・クリーニング代")
                addTekiyo(adoObj, "9030", "サンオーホームセンター")
                addTekiyo(adoObj, "9031", "ダイソー")
                addTekiyo(adoObj, "9032", "大柏出張所・")
                addTekiyo(adoObj, "9033", "夢庵")
                addTekiyo(adoObj, "9034", "祝儀袋")
                addTekiyo(adoObj, "9035", "ショートステイ利用代")
                addTekiyo(adoObj, "9036", "ヤマザキデイリーストアー")
                addTekiyo(adoObj, "9037", "長崎屋")
                addTekiyo(adoObj, "9038", "（株）アプロンワールド")
                addTekiyo(adoObj, "9039", "市川病院・保証金")
                addTekiyo(adoObj, "9040", "友好流通グループ")
                addTekiyo(adoObj, "9041", "17年度・減免分")
                addTekiyo(adoObj, "9042", "ボヌール")
                addTekiyo(adoObj, "9043", "市川病院保証金戻し")
                addTekiyo(adoObj, "9044", "カマクラヤ")
                addTekiyo(adoObj, "9045", "通販のユーコー")
                addTekiyo(adoObj, "9046", "エコス")
                addTekiyo(adoObj, "9047", "日本電子工業（株）")
                addTekiyo(adoObj, "9048", "㈱ﾅｶﾞｾｽｯﾎﾟﾝ養殖場")
                addTekiyo(adoObj, "9049", "フレンドリー㈱")
                addTekiyo(adoObj, "9050", "読売通販")
                addTekiyo(adoObj, "9051", "日本テレビエンタープライズ")
                addTekiyo(adoObj, "9052", "遠足代")
                addTekiyo(adoObj, "9053", "タカツカ薬局･医療品")
                addTekiyo(adoObj, "9054", "華屋与兵衛")
                addTekiyo(adoObj, "9055", "㈲インガイ")
                addTekiyo(adoObj, "9056", "全国私学共済年金者連盟")
                addTekiyo(adoObj, "9057", "フオート㈱")
                addTekiyo(adoObj, "9058", "（株）ウェルテック")
                addTekiyo(adoObj, "9059", "現金袋")
                addTekiyo(adoObj, "9060", "マミーマート")
                addTekiyo(adoObj, "9061", "すずらん薬局")
                addTekiyo(adoObj, "9062", "東京相和銀行より")
                addTekiyo(adoObj, "9063", "ワイズマート")
                addTekiyo(adoObj, "9064", "アビリティ－ズケアネット")
                addTekiyo(adoObj, "9065", "ファミリーライフ㈱")
                addTekiyo(adoObj, "9066", "本人より")
                addTekiyo(adoObj, "9067", "市川総合病院・売店")
                addTekiyo(adoObj, "9068", "ハイテクサービス㈱")
                addTekiyo(adoObj, "9069", "香典袋")
                addTekiyo(adoObj, "9070", "ゆうちょくらぶ会費")
                addTekiyo(adoObj, "9071", "サンオーホームセンター")
                addTekiyo(adoObj, "9072", "国府台病院・入院費")
                addTekiyo(adoObj, "9073", "スポーツワールド")
                addTekiyo(adoObj, "9074", "あさひ内科・インフルエンザ")
                addTekiyo(adoObj, "9075", "ＵＦＪ銀行より")
                addTekiyo(adoObj, "9076", "フェニックス")
                addTekiyo(adoObj, "9077", "（株）かねふく")
                addTekiyo(adoObj, "9078", "メディコピット浦安店")
                addTekiyo(adoObj, "9079", "デリバリー就")
                addTekiyo(adoObj, "9080", "手作りおやつ代")
                addTekiyo(adoObj, "9081", "マービー株式会社")
                addTekiyo(adoObj, "9082", "き蕎麦　高山")
                addTekiyo(adoObj, "9083", "大野中央病院・売店")
                addTekiyo(adoObj, "9084", "はな膳（ｸﾞﾘｰﾝﾀﾞｲﾆﾝｸﾞ株）")
                addTekiyo(adoObj, "9085", "宅急便代")
                addTekiyo(adoObj, "9086", "アイ・メイト")
                addTekiyo(adoObj, "9087", "定期預金満期の為入金")
                addTekiyo(adoObj, "9088", "漆原医院・レントゲン代")
                addTekiyo(adoObj, "9089", "NEWDAYS")
                addTekiyo(adoObj, "9090", "東京靴流通センター")
                addTekiyo(adoObj, "9091", "中山総合福祉マネージメント")
                addTekiyo(adoObj, "9092", "北方平成薬局")
                addTekiyo(adoObj, "9093", "千葉市保険年金課")
                addTekiyo(adoObj, "9094", "東武")
                addTekiyo(adoObj, "9095", "施設使用料")
                addTekiyo(adoObj, "9096", "(有)ヤマキ・ユアサ")
                addTekiyo(adoObj, "9097", "フャミリーマート")
                addTekiyo(adoObj, "9098", "スリーエフ")
                addTekiyo(adoObj, "9099", "証明書・手数料")
                addTekiyo(adoObj, "9100", "新鮮組")
                addTekiyo(adoObj, "9101", "マルエイ")
                addTekiyo(adoObj, "9102", "ＢｉｇーＡ")
                addTekiyo(adoObj, "9103", "三喜")
                addTekiyo(adoObj, "9104", "ヨークマート")
                addTekiyo(adoObj, "9105", "つるかめらんど")
                addTekiyo(adoObj, "9106", "定額小為替戻り")
                addTekiyo(adoObj, "9107", "S.S.CLOVER")
                addTekiyo(adoObj, "9108", "お賽銭")
                addTekiyo(adoObj, "9109", "(株）万葉　おむつ代")
                addTekiyo(adoObj, "9110", "サミット")
                addTekiyo(adoObj, "9111", "ＬＩＶＮ")

                ' After 9111 the codes jump to 9899 and then 9987 to 9999. Gaps are allowed
                ' because each code is simply its own key.
                addTekiyo(adoObj, "9899", "あさひ内科クリニック・文書代")
                addTekiyo(adoObj, "9987", "㈱栄水社")
                addTekiyo(adoObj, "9988", "芝崎寝具")
                addTekiyo(adoObj, "9989", "財団法人　同仁会")
                addTekiyo(adoObj, "9990", "オホーツク水産")
                addTekiyo(adoObj, "9991", "松戸市役所へ")
                addTekiyo(adoObj, "9992", "日用品費")
                addTekiyo(adoObj, "9993", "クリニコ")
                addTekiyo(adoObj, "9994", "リブレ京成")
                addTekiyo(adoObj, "9995", "ハンドベルケア")
                addTekiyo(adoObj, "9996", "お年玉")
                ' 9997 and 9999 are written here like any other code; this module gives them no
                ' handling of their own.
                addTekiyo(adoObj, "9997", "繰越残高")
                addTekiyo(adoObj, "9998", "㈱あっぷる")
                addTekiyo(adoObj, "9999", "初期繰越設定")



                ' Final Update after the last 摘要 row. addTekiyo does not call Update itself, so
                ' this call follows every append into 預り金_摘要TBL.
                .Update()

            End With

        End If

    End Sub
    ''' <summary>
    ''' Appends one M_履歴 row for fldName and value. seqNo is ByRef, so the caller's counter
    ''' advances. A counter reset to 0 yields 1 for the first value, 2 for the second, and so on.
    ''' The row is left pending, and calling Update is left to the caller.
    ''' </summary>
    Private Sub addHistory(ByVal adoObj As cAdo, ByVal fldName As String, ByVal value As String, ByRef seqNo As Integer)
        adoObj.Append()
        adoObj.SetString("項目名", fldName)
        adoObj.SetString("値", value)
        ' Incrementing before storing is what makes each group's numbering start at 1 rather than
        ' 0 after the caller's reset.
        seqNo += 1
        adoObj.SetInt("登録seq番号", seqNo)
    End Sub

    ''' <summary>
    ''' Appends one bank row and calls Update straight away, unlike the other helpers. The key is
    ''' the bank code plus _0, so 0134 becomes 0134_0, the same string addSiten writes into
    ''' FK_銀行コード.
    ''' </summary>
    Private Sub addBank(ByVal adoObj As cAdo, ByVal bankCode As String, ByVal bankMei As String)
        adoObj.Append()
        ' The key is built only from the bank code, so passing the same code twice produces the
        ' same PK_銀行コード.
        adoObj.SetString("PK_銀行コード", bankCode & "_0")
        adoObj.SetString("銀行コード", bankCode)
        adoObj.SetString("銀行名", bankMei)

        adoObj.Update()
    End Sub
    ''' <summary>
    ''' Appends one branch row without calling Update. FK_銀行コード repeats addBank's key rule, so both
    ''' helpers must keep building the code plus _0 identically for branches to match their bank.
    ''' </summary>
    Private Sub addSiten(ByVal adoObj As cAdo, ByVal bankCode As String, ByVal sitenCode As String, ByVal sitenMei As String)
        adoObj.Append()
        adoObj.SetString("FK_銀行コード", bankCode & "_0")
        ' An empty branch code is written into the key as 000, so bank 0134 gets 0134_0.000_0. A
        ' real branch code of 000 would produce the same key.
        If sitenCode = "" Then
            adoObj.SetString("PK_支店コード", bankCode & "_0.000_0")
        Else
            ' Otherwise the branch code is embedded as given: bank 0134 with branch 011 gives
            ' 0134_0.011_0. Leading zeros survive because the code is handled as a string.
            adoObj.SetString("PK_支店コード", bankCode & "_0." & sitenCode & "_0")
        End If

        ' For the placeholder row the plain 支店コード stays empty, even though its key contains 000.
        adoObj.SetString("支店コード", sitenCode)
        adoObj.SetString("支店名", sitenMei)

    End Sub
    ''' <summary>
    ''' Appends one 摘要 row whose primary key is the code string as passed, with no suffix. Like
    ''' addHistory and addSiten, it leaves calling Update to the caller.
    ''' </summary>
    Private Sub addTekiyo(ByVal adoObj As cAdo, ByVal code As String, ByVal tekiyo As String)
        adoObj.Append()
        adoObj.SetString("PK_摘要コード", code)
        adoObj.SetString("摘要", tekiyo)

    End Sub


End Module
