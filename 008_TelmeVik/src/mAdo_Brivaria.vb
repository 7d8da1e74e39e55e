''' <summary>
''' Holds table-name constants for data-access code, grouped by feature: self-reliance assessment
''' check sheets, care-plan doctor instructions and consent, rehabilitation plans, nutrition care
''' plans, daily-work records, binary storage and guideline assessments. It also holds one font
''' family name. Code that refers to these constants needs only one line changed when a table is
''' renamed.
''' </summary>
Friend Module mAdo_Brivaria

    Public Const FONT_M As String = "ＭＳ 明朝"

    ''' <summary>
    ''' The seven check tables share one prefix and differ only in the trailing digit 1 to 7, which
    ''' matches the digit in each constant name.
    ''' </summary>
    Public Const TBL_包括的自立支援プログラム_ケアチェック表1 As String = "T_アセスメント_包括的自立支援_チェック1"
    Public Const TBL_包括的自立支援プログラム_ケアチェック表2 As String = "T_アセスメント_包括的自立支援_チェック2"
    Public Const TBL_包括的自立支援プログラム_ケアチェック表3 As String = "T_アセスメント_包括的自立支援_チェック3"
    Public Const TBL_包括的自立支援プログラム_ケアチェック表4 As String = "T_アセスメント_包括的自立支援_チェック4"
    Public Const TBL_包括的自立支援プログラム_ケアチェック表5 As String = "T_アセスメント_包括的自立支援_チェック5"
    Public Const TBL_包括的自立支援プログラム_ケアチェック表6 As String = "T_アセスメント_包括的自立支援_チェック6"
    Public Const TBL_包括的自立支援プログラム_ケアチェック表7 As String = "T_アセスメント_包括的自立支援_チェック7"
    Public Const TBL_包括的自立支援プログラム_在宅 As String = "T_アセスメント_包括的自立支援_在宅医療の検討"

    Public Const TBL_計画書_医師からの指示 As String = "Z_サービス計画_医師からの指示"
    Public Const TBL_計画書_説明同意 As String = "Z_サービス計画_説明同意"

    Public Const TBL_リハビリテーション実施計画書 As String = "T_サービス計画_提供_リハビリ実施計画書"

    ''' <summary>
    ''' 栄養ケア計画_基本TBL follows a different naming pattern from the other nutrition tables, which all
    ''' start with Z_サービス計画_栄養ケア計画_. The two _行 tables sit beside their plan and monitoring tables.
    ''' </summary>
    Public Const TBL_栄養ケア計画_基本 As String = "栄養ケア計画_基本TBL"
    Public Const TBL_栄養ケア計画_スクリーニング As String = "Z_サービス計画_栄養ケア計画_スクリーニング"
    Public Const TBL_栄養ケア計画_アセスメント1 As String = "Z_サービス計画_栄養ケア計画_アセスメント1"
    Public Const TBL_栄養ケア計画_アセスメント2 As String = "Z_サービス計画_栄養ケア計画_アセスメント2"
    Public Const TBL_栄養ケア計画_計画書 As String = "Z_サービス計画_栄養ケア計画_計画書"
    Public Const TBL_栄養ケア計画_計画書_行 As String = "Z_サービス計画_栄養ケア計画_計画書_行"
    Public Const TBL_栄養ケア計画_モニタリング As String = "Z_サービス計画_栄養ケア計画_モニタリング"
    Public Const TBL_栄養ケア計画_モニタリング_行 As String = "Z_サービス計画_栄養ケア計画_モニタリング_行"

    Public Const TBL_FAX連絡票 As String = "T_日常業務_FAX連絡票"
    Public Const TBL_入浴記録 As String = "T_日常業務_入浴記録"    'T_ケア記録_入浴記録から、T_日常業務_入浴記録に変更
    Public Const TBL_施設_排泄管理 As String = "T_日常業務_排泄記録"

    Public Const TBL_バイナリ管理 As String = "T_バイナリ"

    ''' <summary>
    ''' The guideline tables use three naming patterns: names ending in TBL, T_ tables numbered 00
    ''' to 08 with 0601 to 0605 between 05 and 07, and Z_ tables carrying v4.
    ''' </summary>
    Public Const TBL_GUIDELINE As String = "Z_アセスメント_ガイドライン"
    Public Const TBL_GUIDELINE_入浴 As String = "ガイドライン_入浴TBL"
    Public Const TBL_GUIDELINE_食事 As String = "ガイドライン_食事TBL"
    Public Const TBL_GUIDELINE_排泄 As String = "ガイドライン_排泄TBL"
    Public Const TBL_GUIDELINE_生活管理 As String = "ガイドライン_生活管理TBL"
    Public Const TBL_GUIDELINE_コミュニケーション As String = "ガイドライン_コミュニケーションTBL"
    Public Const TBL_GUIDELINE_行動障害 As String = "ガイドライン_行動障害TBL"
    Public Const TBL_GUIDELINE_医療 As String = "ガイドライン_医療TBL"
    Public Const TBL_GUIDELINE_MAIN As String = "T_アセスメント_ガイドライン00_メイン"
    Public Const TBL_GUIDELINE_フェースシート As String = "T_アセスメント_ガイドライン01_フェイスシート"
    Public Const TBL_GUIDELINE_家族状況 As String = "T_アセスメント_ガイドライン02_家族状況"
    Public Const TBL_GUIDELINE_サービス利用 As String = "T_アセスメント_ガイドライン03_サービス利用"
    Public Const TBL_GUIDELINE_住居の状況 As String = "T_アセスメント_ガイドライン04_住居の状況"
    Public Const TBL_GUIDELINE_健康状態 As String = "T_アセスメント_ガイドライン05_健康状態"
    Public Const TBL_GUIDELINE_基本動作 As String = "T_アセスメント_ガイドライン0601_基本動作"
    Public Const TBL_GUIDELINE_生活機能 As String = "T_アセスメント_ガイドライン0602_生活機能"
    Public Const TBL_GUIDELINE_認知精神 As String = "T_アセスメント_ガイドライン0603_認知精神"
    Public Const TBL_GUIDELINE_社会生活力 As String = "T_アセスメント_ガイドライン0604_社会生活力"
    Public Const TBL_GUIDELINE_医療健康 As String = "T_アセスメント_ガイドライン0605_医療健康"
    ''' <summary>
    ''' TBL_GUIDELINE_全体のまとめ and TBL_GUIDELINE_全体のまとめ2 name different tables, a Z_ v4 table and a T_
    ''' 07 table, so the two constants cannot be swapped.
    ''' </summary>
    Public Const TBL_GUIDELINE_全体のまとめ As String = "Z_アセスメント_ガイドラインv4_全体のまとめ"
    Public Const TBL_GUIDELINE_全体のまとめサブ As String = "Z_アセスメント_ガイドラインv4_全体のまとめ_サブ"
    Public Const TBL_GUIDELINE_全体のまとめ2 As String = "T_アセスメント_ガイドライン07_全体のまとめ"
    Public Const TBL_GUIDELINE_一日の予定 As String = "T_アセスメント_ガイドライン08_一日の予定"
    Public Const TBL_GUIDELINE_医師の意見 As String = "ガイドライン_医師の意見TBL"
End Module
