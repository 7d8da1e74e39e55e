''' <summary>
''' Holds the figures for one 様式1 printout as public Double fields on a cRecord subclass, grouped by
''' service category, overall totals, each numbered public-funding scheme, and public-funding
''' totals. The class has no code that computes or checks these fields, so each one stays at 0 until
''' a caller assigns it.
''' </summary>
Public Class cPrintData様式1
    Inherits cRecord
    ''' <summary>
    ''' Counts such as 件数 are held as Double like the money fields. Whole numbers up to 2^53 are
    ''' exact, so a count of 3 reads back as exactly 3.
    ''' </summary>
    Public Y1_提供_サービス費用件数 As Double
    Public Y1_提供_サービス費用単位数 As Double
    Public Y1_提供_サービス費用費用合計 As Double
    Public Y1_提供_サービス費用保険請求額 As Double
    Public Y1_提供_サービス費用公費請求額 As Double
    Public Y1_提供_サービス費用利用者負担 As Double
    ''' <summary>
    ''' The 支援 group has no 公費請求額 or 利用者負担 field, unlike the 提供 group above it.
    ''' </summary>
    Public Y1_支援_サービス費用件数 As Double
    Public Y1_支援_サービス費用単位数 As Double
    Public Y1_支援_サービス費用費用合計 As Double
    Public Y1_支援_サービス費用保険請求額 As Double
    ''' <summary>
    ''' 特定入所者介護サービス費等 groups carry only count and money fields, with no 単位数 field.
    ''' </summary>
    Public Y1_特定入所者介護サービス費等件数 As Double
    Public Y1_特定入所者介護サービス費等費用合計 As Double
    Public Y1_特定入所者介護サービス費等利用者負担 As Double
    Public Y1_特定入所者介護サービス費等公費請求額 As Double
    Public Y1_特定入所者介護サービス費等保険請求額 As Double

    ''' <summary>
    ''' These totals are plain fields, not sums. Nothing here derives them from the groups above, so
    ''' whoever fills the record must set them to match. The 特定入所者 subset adds 延べ日数, which no other
    ''' group has.
    ''' </summary>
    Public Y1_合計_サービス費用件数 As Double
    Public Y1_合計_サービス費用単位数 As Double
    Public Y1_合計_サービス費用費用合計 As Double
    Public Y1_合計_サービス費用保険請求額 As Double
    Public Y1_合計_サービス費用公費請求額 As Double
    Public Y1_合計_サービス費用利用者負担 As Double
    Public Y1_合計_特定入所者介護サービス費等件数 As Double
    Public Y1_合計_特定入所者介護サービス費等延べ日数 As Double
    Public Y1_合計_特定入所者介護サービス費等費用合計 As Double
    Public Y1_合計_特定入所者介護サービス費等利用者負担 As Double
    Public Y1_合計_特定入所者介護サービス費等公費請求額 As Double
    Public Y1_合計_特定入所者介護サービス費等保険請求額 As Double

    ''' <summary>
    ''' 生保12 keeps only the 公費請求額 money field, and splits 提供 and 支援 like the top group.
    ''' </summary>
    Public Y1_生保12_提供_サービス費用件数 As Double
    Public Y1_生保12_提供_サービス費用単位数 As Double
    Public Y1_生保12_提供_サービス費用費用合計 As Double
    Public Y1_生保12_提供_サービス費用公費請求額 As Double
    Public Y1_生保12_特定入所者介護サービス費等件数 As Double
    Public Y1_生保12_特定入所者介護サービス費等費用合計 As Double
    Public Y1_生保12_特定入所者介護サービス費等公費請求額 As Double
    Public Y1_生保12_支援_サービス費用件数 As Double
    Public Y1_生保12_支援_サービス費用単位数 As Double
    Public Y1_生保12_支援_サービス費用費用合計 As Double
    Public Y1_生保12_支援_サービス費用公費請求額 As Double

    ''' <summary>
    ''' From here, each scheme block repeats the same four fields: 件数, 単位数, 費用合計 and 公費請求額. The
    ''' scheme number stays part of each field name.
    ''' </summary>
    Public Y1_結核34_サービス費用件数 As Double
    Public Y1_結核34_サービス費用単位数 As Double
    Public Y1_結核34_サービス費用費用合計 As Double
    Public Y1_結核34_サービス費用公費請求額 As Double
    Public Y1_結核35_サービス費用件数 As Double
    Public Y1_結核35_サービス費用単位数 As Double
    Public Y1_結核35_サービス費用費用合計 As Double
    Public Y1_結核35_サービス費用公費請求額 As Double
    Public Y1_障自通院21_サービス費用件数 As Double
    Public Y1_障自通院21_サービス費用単位数 As Double
    Public Y1_障自通院21_サービス費用費用合計 As Double
    Public Y1_障自通院21_サービス費用公費請求額 As Double
    Public Y1_障自更生15_サービス費用件数 As Double
    Public Y1_障自更生15_サービス費用単位数 As Double
    Public Y1_障自更生15_サービス費用費用合計 As Double
    Public Y1_障自更生15_サービス費用公費請求額 As Double
    Public Y1_原爆一般19_サービス費用件数 As Double
    Public Y1_原爆一般19_サービス費用単位数 As Double
    Public Y1_原爆一般19_サービス費用費用合計 As Double
    Public Y1_原爆一般19_サービス費用公費請求額 As Double
    Public Y1_特定疾患51_サービス費用件数 As Double
    Public Y1_特定疾患51_サービス費用単位数 As Double
    Public Y1_特定疾患51_サービス費用費用合計 As Double
    Public Y1_特定疾患51_サービス費用公費請求額 As Double
    Public Y1_障害57_サービス費用件数 As Double
    Public Y1_障害57_サービス費用単位数 As Double
    Public Y1_障害57_サービス費用費用合計 As Double
    Public Y1_障害57_サービス費用公費請求額 As Double
    Public Y1_被爆者助成81_サービス費用件数 As Double
    Public Y1_被爆者助成81_サービス費用単位数 As Double
    Public Y1_被爆者助成81_サービス費用費用合計 As Double
    Public Y1_被爆者助成81_サービス費用公費請求額 As Double
    Public Y1_被爆体験者86_サービス費用件数 As Double
    Public Y1_被爆体験者86_サービス費用単位数 As Double
    Public Y1_被爆体験者86_サービス費用費用合計 As Double
    Public Y1_被爆体験者86_サービス費用公費請求額 As Double
    Public Y1_有機ヒ素87_サービス費用件数 As Double
    Public Y1_有機ヒ素87_サービス費用単位数 As Double
    Public Y1_有機ヒ素87_サービス費用費用合計 As Double
    Public Y1_有機ヒ素87_サービス費用公費請求額 As Double
    Public Y1_水俣メチル88_サービス費用件数 As Double
    Public Y1_水俣メチル88_サービス費用単位数 As Double
    Public Y1_水俣メチル88_サービス費用費用合計 As Double
    Public Y1_水俣メチル88_サービス費用公費請求額 As Double
    Public Y1_石綿66_サービス費用件数 As Double
    Public Y1_石綿66_サービス費用単位数 As Double
    Public Y1_石綿66_サービス費用費用合計 As Double
    Public Y1_石綿66_サービス費用公費請求額 As Double
    ''' <summary>
    ''' 石綿66, 障害58 and 残留法人25 each add three 特定入所者 fields after their four service fields.
    ''' </summary>
    Public Y1_石綿66_特定入所者介護サービス費等件数 As Double
    Public Y1_石綿66_特定入所者介護サービス費等費用合計 As Double
    Public Y1_石綿66_特定入所者介護サービス費等公費請求額 As Double
    Public Y1_障害58_サービス費用件数 As Double
    Public Y1_障害58_サービス費用単位数 As Double
    Public Y1_障害58_サービス費用費用合計 As Double
    Public Y1_障害58_サービス費用公費請求額 As Double
    Public Y1_障害58_特定入所者介護サービス費等件数 As Double
    Public Y1_障害58_特定入所者介護サービス費等費用合計 As Double
    Public Y1_障害58_特定入所者介護サービス費等公費請求額 As Double
    Public Y1_残留法人25_サービス費用件数 As Double
    Public Y1_残留法人25_サービス費用単位数 As Double
    Public Y1_残留法人25_サービス費用費用合計 As Double
    Public Y1_残留法人25_サービス費用公費請求額 As Double
    Public Y1_残留法人25_特定入所者介護サービス費等件数 As Double
    Public Y1_残留法人25_特定入所者介護サービス費等費用合計 As Double
    Public Y1_残留法人25_特定入所者介護サービス費等公費請求額 As Double
    ''' <summary>
    ''' 難病法54 has only the four service fields.
    ''' </summary>
    Public Y1_難病法54_サービス費用件数 As Double
    Public Y1_難病法54_サービス費用単位数 As Double
    Public Y1_難病法54_サービス費用費用合計 As Double
    Public Y1_難病法54_サービス費用公費請求額 As Double

    ''' <summary>
    ''' There are two public-funding totals, one for services and one for 特定入所者. No code links them
    ''' to the scheme fields, so they keep whatever value is assigned.
    ''' </summary>
    Public Y1_公費合計_サービス費用公費請求額 As Double
    Public Y1_公費合計_特定入所者介護サービス費等公費請求額 As Double

End Class
