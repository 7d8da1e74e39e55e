' Seeds the database with a fixed set of test records for the composite service, provider type 77.
' s_create_77複合型サービス_データ runs the steps in order: it ensures a care-manager staff record exists,
' creates the provider records, refreshes mCashManager, and appends two insurers. It then inserts
' the scripted users with their insurance certificates, public-subsidy records and
' burden-reduction records. If that step reports success, it adds the ancillary services. The
' staff step must run first, because every user copies mデータ_職員.SyokuinCode as its assigned staff
' code; if mデータ_職員 were still Nothing at that point, the user step would throw.
Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True once s_create職員情報_ケアマネジャー appends its staff row; the early-return path leaves it
    ''' unchanged.
    ''' </summary>
    Private mIs職員情報_登録済み As Boolean
    ''' <summary>
    ''' Set to True inside the append loop of s_create保険者情報_麻生区と都筑区, after both insurer rows are
    ''' saved.
    ''' </summary>
    Private mIs保険者情報_登録済み As Boolean

    ''' <summary>
    ''' Inserts a scripted list of users. For each one it saves the basic record and then one or
    ''' more certificate, subsidy or reduction records keyed by data利用者_基本.PK_利用者. That key must be
    ''' read only after s_create利用者基本情報 has run for the same object. The users differ only in start
    ''' and end dates, care level, the Boolean flags passed to s_create被保険者証情報, and the extra
    ''' subsidy or reduction calls.
    ''' </summary>
    Private Function f_create特定パターンの利用者情報(ByVal adoObj As cAdo, _
                                            ByVal jjv2_居宅介護支援事業所 As cCashJigyosyo) As Boolean
        ' Running total passed to each certificate and subsidy call, so each call receives a
        ' distinct, increasing value. The first three calls get 133, 266 and 399. The two calls
        ' for the first く区変 user get 1330 and 1463.
        Dim cnt利用明細数 As Integer = 0
        ' Fixed step added to the running total before every certificate or subsidy call.
        ' Reduction calls do not add it.
        Dim cnt1利用者辺り当日数 As Integer = 133
        Dim data利用者_基本 As cデータ_利用者_基本
        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "あ居のみ"
            .姓_ﾌﾘｶﾞﾅ = "ｱｱｷｮﾀｸﾉﾐ"
            .名 = "一子"
            .名_ﾌﾘｶﾞﾅ = "ｲﾁｺ"
            .性別 = "女性"
            .生年月日 = "昭和5年5月1日"
            ' Requires mデータ_職員 to be set, which s_create_77複合型サービス_データ ensures by calling the
            ' staff step first.
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            ' The start date is taken from the first day of the current month shifted by -1, so
            ' this user's service begins a month earlier than most of the others.
            .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.月初(fc.d日付関係.当日), -1)
        End With
        Call s_create利用者基本情報(adoObj, _
             data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護１", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "あ看タ有"
            .姓_ﾌﾘｶﾞﾅ = "ｱｱｶﾝﾀｰﾐﾅﾙｱﾘ"
            .名 = "一男"
            .名_ﾌﾘｶﾞﾅ = "ｶｽﾞｵ"
            .性別 = "男性"
            .生年月日 = "昭和5年12月1日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
            ' Unlike the others, this user gets an end date on day 28 of the current month and an
            ' end reason, so the service period closes within the month.
            .サービス終了日 = fc.d日付関係.西暦YMD_Date日指定(fc.d日付関係.当日, 28)
            .サービス終了理由 = "4.死亡"
        End With
        Call s_create利用者基本情報(adoObj, _
                            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護１", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "あ減人欠少"
            .姓_ﾌﾘｶﾞﾅ = "ｱｹﾞﾝｼﾞﾝｹﾂｼｮｳ"
            .名 = "五郎"
            .名_ﾌﾘｶﾞﾅ = "ｺﾞﾛｳ"
            .性別 = "男性"
            .生年月日 = "昭和6年6月1日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            ' This user starts on day 3 of the current month instead of the first, so the month is
            ' only partly covered.
            .サービス開始日 = fc.d日付関係.西暦YMD_Date日指定(fc.d日付関係.当日, 3)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護５", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "あ減定超"
            .姓_ﾌﾘｶﾞﾅ = "ｱｹﾞﾝﾃｲﾁｮｳ"
            .名 = "四朗"
            .名_ﾌﾘｶﾞﾅ = "ｼﾛｳ"
            .性別 = "男性"
            .生年月日 = "大正14年4月15日"

            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            ' This user starts on day 2 of the current month.
            .サービス開始日 = fc.d日付関係.西暦YMD_Date日指定(fc.d日付関係.当日, 2)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護４", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "あ減医系"
            .姓_ﾌﾘｶﾞﾅ = "ｱｾﾞﾝｲｹｲ"
            .名 = "三郎"
            .名_ﾌﾘｶﾞﾅ = "ｻﾌﾞﾛｳ"
            .性別 = "男性"
            .生年月日 = "昭和15年3月21日"

            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護３", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "い日割"
            .姓_ﾌﾘｶﾞﾅ = "ｲﾋﾜﾘ"
            .名 = "三子"
            .名_ﾌﾘｶﾞﾅ = "ﾐﾂｺ"
            .性別 = "女性"
            .生年月日 = "昭和25年10月19日"

            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護３", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "い日割"
            .姓_ﾌﾘｶﾞﾅ = "ｲﾋﾜﾘ"
            .名 = "二子"
            .名_ﾌﾘｶﾞﾅ = "ﾆｺ"
            .性別 = "女性"
            .生年月日 = "昭和11年2月10日"

            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護２", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "か限超"
            .姓_ﾌﾘｶﾞﾅ = "ｶｹﾞﾝﾁｮｳ"
            .名 = "一夫"
            .名_ﾌﾘｶﾞﾅ = "ｶｽﾞｵ"
            .性別 = "男性"
            .生年月日 = "昭和6年10月28日"

            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護１", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "か他限超"
            .姓_ﾌﾘｶﾞﾅ = "ｶﾀｹﾞﾝﾁｮｳ"
            .名 = "一子"
            .名_ﾌﾘｶﾞﾅ = "ｲﾁｺ"
            .性別 = "女性"
            .生年月日 = "大正12年4月10日"

            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護１", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "く区変"
            .姓_ﾌﾘｶﾞﾅ = "ｸｸﾍﾝ"
            .名 = "五ニ郎"
            .名_ﾌﾘｶﾞﾅ = "ｺﾞｼﾞﾛｳ"
            .性別 = "男性"
            .生年月日 = "昭和15年7月3日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        ' This user gets two certificates. The first passes False, True in the sixth and seventh
        ' arguments, and the second passes True, False with a different care level. The running
        ' total advances before each call.
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護５", jjv2_居宅介護支援事業所, False, True, cnt利用明細数, False, False)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護２", jjv2_居宅介護支援事業所, True, False, cnt利用明細数, False, False)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "く区変"
            .姓_ﾌﾘｶﾞﾅ = "ｸｸﾍﾝ"
            .名 = "二三子"
            .名_ﾌﾘｶﾞﾅ = "ﾌﾐｺ"
            .性別 = "女性"
            .生年月日 = "昭和19年11月15日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        ' The same two-certificate pattern as the previous user, with the care levels 要介護２ then
        ' 要介護３.
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護２", jjv2_居宅介護支援事業所, False, True, cnt利用明細数, False, False)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護３", jjv2_居宅介護支援事業所, True, False, cnt利用明細数, False, False)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "さ生保併"
            .姓_ﾌﾘｶﾞﾅ = "ｻｾｲﾎﾍｲ"
            .名 = "三男"
            .名_ﾌﾘｶﾞﾅ = "ﾐﾂｵ"
            .性別 = "男性"
            .生年月日 = "昭和11年12月30日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        ' From here, users get a public-subsidy record after the certificate, and the running
        ' total is advanced once more for it.
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護３", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)
        cnt利用明細数 += cnt1利用者辺り当日数
        ' The subsidy amount is 0 and the fourth argument is False. The next two users vary only
        ' that flag and the amount.
        Call s_create公費情報(adoObj, data利用者_基本.PK_利用者, 0, False, cnt利用明細数)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "さ途生保併"
            .姓_ﾌﾘｶﾞﾅ = "ｻﾄｾｲﾎﾍｲ"
            .名 = "五郎"
            .名_ﾌﾘｶﾞﾅ = "ｺﾞﾛｳ"
            .性別 = "男性"
            .生年月日 = "昭和17年2月10日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護５", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)
        cnt利用明細数 += cnt1利用者辺り当日数
        ' The same as the previous user, except the subsidy's Boolean argument is True.
        Call s_create公費情報(adoObj, data利用者_基本.PK_利用者, 0, True, cnt利用明細数)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "さ生保併本人"
            .姓_ﾌﾘｶﾞﾅ = "ｻｾｲﾎﾍｲﾎﾝﾆﾝ"
            .名 = "四朗"
            .名_ﾌﾘｶﾞﾅ = "ｼﾛｳ"
            .性別 = "男性"
            .生年月日 = "昭和6年9月3日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護４", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)
        cnt利用明細数 += cnt1利用者辺り当日数
        ' The subsidy is created with an amount of 15000 instead of 0.
        Call s_create公費情報(adoObj, data利用者_基本.PK_利用者, 15000, False, cnt利用明細数)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "さ生保単"
            .姓_ﾌﾘｶﾞﾅ = "ｻｾｲﾎﾀﾝ"
            .名 = "二郎"
            .名_ﾌﾘｶﾞﾅ = "ｼﾞﾛｳ"
            .性別 = "男性"
            .生年月日 = "昭和4年8月10日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        ' The third certificate argument is True here, unlike every earlier user.
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, True, "要介護２", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create公費情報(adoObj, data利用者_基本.PK_利用者, 0, False, cnt利用明細数)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "さ途生保単"
            .姓_ﾌﾘｶﾞﾅ = "ｻﾄｾｲﾎﾀﾝ"
            .名 = "一子"
            .名_ﾌﾘｶﾞﾅ = "ｲﾁｺ"
            .性別 = "女性"
            .生年月日 = "大正12年7月30日"

            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        ' Both the third and the sixth certificate arguments are True, combining the two variants
        ' seen above.
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, True, "要介護１", jjv2_居宅介護支援事業所, True, False, cnt利用明細数, False, False)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create公費情報(adoObj, data利用者_基本.PK_利用者, 0, False, cnt利用明細数)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "し社福保"
            .姓_ﾌﾘｶﾞﾅ = "ｼｼｬﾌｸﾎ"
            .名 = "五雄"
            .名_ﾌﾘｶﾞﾅ = "ｲﾂｵ"
            .性別 = "男性"
            .生年月日 = "大正11年2月22日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護５", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)
        ' From here, users get burden-reduction records. This call does not advance the running
        ' total. The three numeric arguments are 25, 0, 0, and the next two users move the
        ' non-zero value to the second and third positions.
        Call s_create負担額減額情報(adoObj, data利用者_基本.PK_利用者, "2.社会福祉法人等による利用者負担の減免措置", 25, 0, 0, False, "")

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "し社福食"
            .姓_ﾌﾘｶﾞﾅ = "ｼｼｬﾌｸｼｮｸ"
            .名 = "四夫"
            .名_ﾌﾘｶﾞﾅ = "ﾖｼｵ"
            .性別 = "男性"
            .生年月日 = "大正14年3月1日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護４", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)
        ' The reduction value is 25 in the second numeric position.
        Call s_create負担額減額情報(adoObj, data利用者_基本.PK_利用者, "2.社会福祉法人等による利用者負担の減免措置", 0, 25, 0, False, "")

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "し社福居"
            .姓_ﾌﾘｶﾞﾅ = "ｼｼｬﾌｸｷｮ"
            .名 = "四子"
            .名_ﾌﾘｶﾞﾅ = "ﾖｼｺ"
            .性別 = "女性"
            .生年月日 = "大正10年4月30日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護４", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)
        ' The third numeric position gets 50 and the first two are 0.
        Call s_create負担額減額情報(adoObj, data利用者_基本.PK_利用者, "2.社会福祉法人等による利用者負担の減免措置", 0, 0, 50, False, "")

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "し助成"
            .姓_ﾌﾘｶﾞﾅ = "ｼｼﾞｮｾｲ"
            .名 = "一男"
            .名_ﾌﾘｶﾞﾅ = "ｲﾁｵ"
            .性別 = "男性"
            .生年月日 = "昭和2年5月3日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護１", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)
        ' The reduction type is 3 with all numeric values 0, and the Boolean is True together with
        ' the text value "92.5".
        Call s_create負担額減額情報(adoObj, data利用者_基本.PK_利用者, "3.利用者負担額減額・免除等", 0, 0, 0, True, "92.5")

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "し社福＋助成"
            .姓_ﾌﾘｶﾞﾅ = "ｼﾄﾞｳｼﾞ"
            .名 = "四雄"
            .名_ﾌﾘｶﾞﾅ = "ﾖｼｵ"
            .性別 = "男性"
            .生年月日 = "昭和4年8月15日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護１", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)
        ' This user receives two reduction records, of types 2 and 3, both with the flag True and
        ' "97.0".
        Call s_create負担額減額情報(adoObj, data利用者_基本.PK_利用者, "2.社会福祉法人等による利用者負担の減免措置", 25, 0, 0, True, "97.0")
        Call s_create負担額減額情報(adoObj, data利用者_基本.PK_利用者, "3.利用者負担額減額・免除等", 0, 0, 0, True, "97.0")

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "し減免"
            .姓_ﾌﾘｶﾞﾅ = "ｼｹﾞﾝﾒﾝ"
            .名 = "三子"
            .名_ﾌﾘｶﾞﾅ = "ﾐﾂｺ"
            .性別 = "女性"
            .生年月日 = "大正10年4月30日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護３", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)
        ' Type 3 with all values 0 and the flag False, unlike the type 3 record above, which had
        ' the flag True.
        Call s_create負担額減額情報(adoObj, data利用者_基本.PK_利用者, "3.利用者負担額減額・免除等", 0, 0, 0, False, "")

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "た単初期"
            .姓_ﾌﾘｶﾞﾅ = "ﾀﾀﾝｼｮｷ"
            .名 = "一雄"
            .名_ﾌﾘｶﾞﾅ = "ｶｽﾞｵ"
            .性別 = "男性"
            .生年月日 = "大正7年2月28日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        ' The next two users have only a basic record and one certificate, with all flags False.
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護１", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "た単ターミナル"
            .姓_ﾌﾘｶﾞﾅ = "ﾀﾀﾝﾀｰﾐﾅﾙ"
            .名 = "一子"
            .名_ﾌﾘｶﾞﾅ = "ｶｽﾞｺ"
            .性別 = "女性"
            .生年月日 = "昭和18年5月10日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護１", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, False)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "な給付制限"
            .姓_ﾌﾘｶﾞﾅ = "ﾅｷｭｳﾌｾｲｹﾞﾝ"
            .名 = "二郎"
            .名_ﾌﾘｶﾞﾅ = "ｼﾞﾛｳ"
            .性別 = "男性"
            .生年月日 = "昭和8年4月8日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        ' Only the ninth certificate argument is True.
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護２", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, True, False)

        data利用者_基本 = New cデータ_利用者_基本
        With data利用者_基本
            .姓 = "な償還払い"
            .姓_ﾌﾘｶﾞﾅ = "ﾅｼｮｳｶﾝﾊﾞﾗｲ"
            .名 = "五郎"
            .名_ﾌﾘｶﾞﾅ = "ｺﾞﾛｳ"
            .性別 = "男性"
            .生年月日 = "昭和12年2月3日"
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            .サービス開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
        End With
        Call s_create利用者基本情報(adoObj, _
            data利用者_基本)
        cnt利用明細数 += cnt1利用者辺り当日数
        ' Only the tenth, last certificate argument is True.
        Call s_create被保険者証情報(adoObj, data利用者_基本.PK_利用者, False, "要介護５", jjv2_居宅介護支援事業所, False, False, cnt利用明細数, False, True)

        ' Only the key of the final user, the last one created, is kept in mFK_利用者_新規追加後; the keys
        ' of the earlier users are not stored.
        Me.mFK_利用者_新規追加後 = data利用者_基本.PK_利用者
        ' Every path returns True, so the caller's check never skips the ancillary services.
        Return True
    End Function

    ''' <summary>
    ''' Builds the whole type 77 data set. The order matters: staff first, so that mデータ_職員 is
    ''' available to the user records. Then the providers, followed by the two cache-manager updates
    ''' that run after them. Insurers are created next, and users and services last. The function
    ''' returns True regardless of the result of f_create特定パターンの利用者情報.
    ''' </summary>
    Private Function s_create_77複合型サービス_データ(ByVal adoObj As cAdo) As Boolean
        ' Provider type code passed to the stand-alone non-insurance service and residence service
        ' creators.
        Dim nJigyosyoSyubetsu As Integer = 77
        Dim jjv2_居宅介護支援事業所 As cCashJigyosyo

        ' Must come before the user creation, which reads mデータ_職員.SyokuinCode for every user.
        Call s_create職員情報_ケアマネジャー(adoObj)

        Call s_create事業所情報_複合型サービス(adoObj)
        Call s_create事業所情報_複合型サービス_他事業所分(adoObj)

        ' Runs after both provider records are created, so that the stored company and provider
        ' information reflects them.
        Call mCashManager.Update管理情報_自社情報(adoObj)
        Call mCashManager.Update管理情報_事業所情報(adoObj)

        Call s_create保険者情報_麻生区と都筑区(adoObj)

        ' Passed unchanged to every certificate created for the users.
        jjv2_居宅介護支援事業所 = Me.m居宅支援事業所情報
        ' Because the user creator always returns True, the three service creators always run
        ' after the users exist.
        If f_create特定パターンの利用者情報(adoObj, jjv2_居宅介護支援事業所) Then
            Call s_create付帯サービス(adoObj)
            Call s_create保険外単独サービス(adoObj, nJigyosyoSyubetsu)
            Call s_create居住サービス(adoObj, nJigyosyoSyubetsu)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Ensures there is a staff member flagged as a care manager. When mデータ_職員 is already set and
    ''' any stored staff row has the care-manager flag, it returns without writing. Otherwise it
    ''' appends a generated staff row and points mデータ_職員 at it. When mデータ_職員 is Nothing, the scan is
    ''' skipped, so a row is appended even if a care manager already exists.
    ''' </summary>
    Private Sub s_create職員情報_ケアマネジャー(ByVal adoObj As cAdo)
        Dim ado_職員 As cAdo
        Dim data職員_一件 As cデータ_登録_職員

        If mデータ_職員 IsNot Nothing Then
            ' Loads each row into a new object, then stops at the first row with the care-manager
            ' flag set.
            For Each ado_職員 In New SelectAll("M_登録情報_職員", "", "", adoObj)
                data職員_一件 = New cデータ_登録_職員()
                ado_職員.Load_1レコード(data職員_一件, Nothing)

                If data職員_一件.担当業務43_介護支援専門員 = True Then
                    Return
                End If
            Next
        End If


        ' Each record yielded by SelectAppend gets a fully populated staff object and is saved.
        For Each ado_職員 In New SelectAppend("M_登録情報_職員", adoObj)
            data職員_一件 = New cデータ_登録_職員()
            With data職員_一件
                .更新キー = System.Guid.NewGuid.ToString()
                .有効フラグ = True

                ' The code is "97" followed by the last four characters of the current timestamp,
                ' in YYYYMMDDHHMMSS layout. A run at 12:34:56 gives "973456". Runs at the same
                ' minute and second of another hour produce the same code.
                .職員コード = "97" & fc.s文字関係.MidRight(fc.d日付関係.__西暦YYYYMMDDHHMMSS_内部用(fc.d日付関係.当日), 4)
                .職員名称_姓 = "ビー"
                .職員名称_姓F = "ﾋﾞｰ"
                .職員名称_名 = "システム"
                .職員名称_名F = "ｼｽﾃﾑ"

                .担当業務43_介護支援専門員 = True
                .職員区分43 = "常勤専従"
                .種類43_サービス計画 = True
                .介護支援専門員番号 = "11111111"
                .資格_介護支援専門員 = True

                .常勤換算時間 = "40"
            End With
            ado_職員.Append()
            ' Reflection passes all public fields of the staff object, so every field set above is
            ' written in one save.
            ado_職員.Save_1レコード(data職員_一件, data職員_一件.GetType().GetFields())

            Me.mIs職員情報_登録済み = True

            ' Replaces any previous login data with an object holding only the new staff code.
            ' This is the value each user later copies as its assigned staff code.
            Me.mデータ_職員 = New cデータ_ログイン()
            Me.mデータ_職員.SyokuinCode = data職員_一件.職員コード
        Next

    End Sub

    ''' <summary>
    ''' Appends two insurer rows, 141184 and 141374, within a single pass of the SelectAppend loop.
    ''' </summary>
    Private Sub s_create保険者情報_麻生区と都筑区(ByVal adoObj As cAdo)
        Dim ado_保険者 As cAdo

        Dim data保険者_一件 As cデータ_登録_保険者
        For Each ado_保険者 In New SelectAppend("M_登録情報_保険者", adoObj)
            data保険者_一件 = New cデータ_登録_保険者
            With data保険者_一件
                .更新キー = System.Guid.NewGuid.ToString()
                .有効フラグ = True

                .保険者番号 = "141184"
                .保険者名 = "横浜市都筑区"
                .保険者名_フリガナ = "ﾖｺﾊﾏｼﾂﾂﾞｷｸ"
            End With
            ado_保険者.Append()
            ado_保険者.Save_1レコード(data保険者_一件, data保険者_一件.GetType().GetFields())

            ' mデータ_保険者 is set from the first insurer only; the second row is saved but not copied
            ' into it.
            Me.mデータ_保険者 = New cデータ_保険者
            Me.mデータ_保険者.保険者番号 = data保険者_一件.保険者番号
            Me.mデータ_保険者.保険者名 = data保険者_一件.保険者名

            ' A fresh object is created for the second row, so that the first row's key and field
            ' values are not reused.
            data保険者_一件 = New cデータ_登録_保険者
            With data保険者_一件
                .更新キー = System.Guid.NewGuid.ToString()
                .有効フラグ = True

                .保険者番号 = "141374"
                .保険者名 = "川崎市麻生区"
                .保険者名_フリガナ = "ｶﾜｻｷｼｱｻｵｸ"
            End With
            ' The second row is appended on the same cursor right after the first, before the loop
            ' advances.
            ado_保険者.Append()
            ado_保険者.Save_1レコード(data保険者_一件, data保険者_一件.GetType().GetFields())

            Me.mIs保険者情報_登録済み = True
        Next


    End Sub

End Class
