' Builds a client's monthly schedule and service-ticket rows for billing. 週月展開によるリスト作成 turns one
' weekly schedule record into a month of schedule entries. It finds the first day whose weekday
' matches, builds a service-type specific entry for that day, and adds a clone for each later day
' with the same weekday. All entries go into 予定_月間スケジュールリスト. Make提供票リスト reads either the plan or
' the actual lists and may add a terminal-care entry and its unit record. It then builds the
' ticket list and runs two regional/treatment-improvement remake passes over it. s_set日割情報 works
' out a per-day proration range from a mid-month insurance change.
Imports System.Windows.Forms
Imports System.Collections.Generic

Imports VB = Microsoft.VisualBasic

Partial Public Class c請求_利用者情報

    ''' <summary>
    ''' Sets the proration range around the mid-month change day, as day numbers from 日付D_Int, or
    ''' leaves both at Integer.MinValue when there is no mid-month change. Example: with a change on
    ''' day 15, a target of day 10 gives 1..14, and a target of day 20 gives 15..month end.
    ''' </summary>
    Private Sub s_set日割情報(ByVal i対象日 As Date, ByRef o日割_開始日付 As Integer, ByRef o日割_終了日付 As Integer)

        '------------------------------------
        'まずは日割なしで初期化
        o日割_開始日付 = Integer.MinValue
        o日割_終了日付 = Integer.MinValue
        '------------------------------------

        Dim s_日割理由 As String = ""

        ' Only these four mid-month transitions lead to proration; any other insurance state exits
        ' with both outputs still at Integer.MinValue.
        If Me.保険証情報.Is月途中_居宅_居宅 OrElse Me.保険証情報.Is月途中_居宅_予防 Then
            '介護 → 予防
        ElseIf Me.保険証情報.Is月途中_予防_居宅 Then
            '予防 → 介護
        ElseIf Me.保険証情報.Is月途中_予防_予防 Then
        Else
            Exit Sub
        End If

        ' The lower bound is inclusive and the change day is exclusive, so the change day itself
        ' belongs to the later range.
        If fc.d日付関係.日付D_Int(Me.請求年月_月初) <= fc.d日付関係.日付D_Int(i対象日) AndAlso fc.d日付関係.日付D_Int(i対象日) < Me.保険証情報.月途中_変更日 Then
            o日割_開始日付 = fc.d日付関係.日付D_Int(Me.請求年月_月初)
            ' The earlier range ends the day before the change, so the two ranges meet without
            ' overlap.
            o日割_終了日付 = Me.保険証情報.月途中_変更日 - 1
        Else
            '日割後 → 月末
            o日割_開始日付 = Me.保険証情報.月途中_変更日
            o日割_終了日付 = fc.d日付関係.日付D_Int(Me.請求年月_月末)
        End If
    End Sub

    ''' <summary>
    ''' Returns False without adding anything when the care level differs between any two days of
    ''' the month. Otherwise it appends the first-occurrence entry plus one clone for each other
    ''' matching weekday, and returns True.
    ''' </summary>
    Public Function 週月展開によるリスト作成(ByVal iスケジュールObj As c週間DB_データ) As Boolean
        With Me

            ' The service type code picks which schedule class is built in the Select Case below.
            Dim i_サービス種類コード As Integer = fc.ToInt(iスケジュールObj.対象_サービス種類, False)
            Dim str更新キー As String = iスケジュールObj.更新キー
            '--------------------------------------------
            'iスケジュールObj.FK_サービス事業所でListを検索して取得
            Dim s事業所ID As String = iスケジュールObj.FK_サービス事業所
            ' The office is taken from the cache by the schedule's office key. Some constructors
            ' below read its properties, such as the small-multifunction start dates.
            Dim obj事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(s事業所ID)
            '----------------------------------------

            Dim d開始日時 As Date = Nothing '日毎にチェック
            Dim d終了日時 As Date = Nothing '日毎にチェック
            Dim sサービスコード As String = iスケジュールObj.対象_サービスコード

            ' Holds the weekday index of the matched first day once d開始日時 is set. The clone loop
            ' uses it to pick the other days.
            Dim i曜日 As Integer = 0

            ' The month-end day number is the loop bound for both day loops, e.g. 30 or 31.
            Dim i月末日 As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.月末(Me.請求年月_月初))
            Dim i年 As Integer = fc.d日付関係.西暦Y_Int(Me.請求年月_月初)
            Dim i月 As Integer = fc.d日付関係.西暦M_Int(Me.請求年月_月初)
            Dim s要介護度 As String = ""
            For i日 As Integer = 1 To i月末日

                ' The weekday search runs only while no start date has been found, so later days
                ' do not overwrite the first match.
                If mAdo.isNullDate(d開始日時) Then
                    Dim d対象日 As Date = DateSerial(i年, i月, i日)
                    Dim s時間開始 As String = fc.d日付関係.時間HM(d開始日時, False)

                    i曜日 = fc.d日付関係.曜日_Index(d対象日, False)

                    Dim s時間終了 As String = fc.d日付関係.時間HM(d終了日時, False)

                    ' Mid is 1-based, so i曜日 is used as a position in the weekday string starting
                    ' with 月. Only the first character of 対象_曜日 is compared.
                    If Mid(iスケジュールObj.対象_曜日, 1, 1) = Mid("月火水木金土日", i曜日, 1) Then
                        d開始日時 = fc.d日付関係.西暦YMD(d対象日) & " " & s時間開始
                        ' A start time that sorts after the end time is treated as crossing
                        ' midnight, so the end moves to the next day. DateSerial rolls day 31+1
                        ' over into the next month.
                        If s時間開始 > s時間終了 Then
                            d対象日 = DateSerial(i年, i月, i日 + 1)
                            d終了日時 = fc.d日付関係.西暦YMD(d対象日) & " " & s時間終了
                        End If
                    End If

                End If

                ' The first day's care level becomes the reference, and each later day must match
                ' it. A level change on, say, day 15 returns False at i日 = 15.
                If s要介護度 = "" Then
                    s要介護度 = Me.保険証情報.要介護リスト(i日)
                Else
                    If s要介護度 = Me.保険証情報.要介護リスト(i日) Then
                    Else
                        Return False
                    End If
                End If

            Next
            ' Each Case passes False as the second constructor argument, while the terminal-care
            ' entries built in Make提供票リスト pass True.
            Dim o月間ス As c請求_基本 = Nothing


            Select Case i_サービス種類コード

                ' The home-help entry is the only one here that receives the schedule's service
                ' code directly.
                Case en.サービスコード種類ENUM.訪問介護

                    o月間ス = New c月間スケジュール11_訪問介護(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, _
                    d開始日時, d終了日時, sサービスコード, _
                    iスケジュールObj.対象_11_介護内容区分, iスケジュールObj.対象_11_事業所加算, iスケジュールObj.対象_11_二人訪問, "", iスケジュールObj.対象_11_初回加算, _
                    iスケジュールObj.対象_11_実サービス時間数, iスケジュールObj.対象_11_サービス提供責任者減算, iスケジュールObj.対象_11_生活機能向上連携加算, iスケジュールObj.Is中山間地域事業所, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.対象_XX_介護職員処遇改善加算, iスケジュールObj.Is同一建物居住減算)
                Case en.サービスコード種類ENUM.訪問入浴 : o月間ス = New c月間スケジュール12_訪問入浴(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, _
                d開始日時, d終了日時, _
                iスケジュールObj.対象_12_清拭又は部分浴, iスケジュールObj.対象_12_介護職員3人, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is中山間地域事業所, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.対象_XX_介護職員処遇改善加算, iスケジュールObj.Is同一建物居住減算)
                Case en.サービスコード種類ENUM.訪問看護
                    o月間ス = New c月間スケジュール13_訪問看護(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, _
                    d開始日時, d終了日時, _
                    iスケジュールObj.対象_13_資格者区分, _
                    "", "", _
                    Me.サービス終了年月日, _
                    iスケジュールObj.対象_13_二人訪問, iスケジュールObj.対象_13_二人訪問_複１, iスケジュールObj.対象_13_時間延長, iスケジュールObj.対象_13_月１回_緊急時訪問, iスケジュールObj.対象_13_区分_特別管理, "", "", "", Me.DB月単位情報_プラン.対象_13_特別管理加算区分, "", 0, Date.MinValue, "", 0, Date.MinValue, "", iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is中山間地域事業所, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.対象_13_初回加算, iスケジュールObj.hi, iスケジュールObj.対象_13_一日での２回超, iスケジュールObj.対象_13_強制でリハビリ2超, iスケジュールObj.Is同一建物居住減算, iスケジュールObj.対象_13_介護連携強化加算_出席日, Nothing)
                Case en.サービスコード種類ENUM.訪問リハ
                    o月間ス = New c月間スケジュール14_訪問リハ(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, _
                    d開始日時, d終了日時, iスケジュールObj.対象_14_短期集中, _
                    iスケジュールObj.対象_14_月単位_退院日, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is中山間地域利用者, 2 = fc.ToInt(iスケジュールObj.対象_14_訪問介護連携加算, False), iスケジュールObj.Is同一建物居住減算)
                Case en.サービスコード種類ENUM.通所介護
                    o月間ス = New c月間スケジュール15_通所介護(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, _
                    d開始日時, d終了日時, s要介護度, _
                    iスケジュールObj.対象_通所_日常生活上の世話, iスケジュールObj.対象_通所_入浴, _
                    iスケジュールObj.対象_15_機能訓練, _
                    iスケジュールObj.対象_通所_栄養改善サービス, iスケジュールObj.対象_通所_口腔機能向上, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_XX_通所_送迎減算, iスケジュールObj.対象_XX_介護職員処遇改善加算)
                Case en.サービスコード種類ENUM.通所リハ
                    o月間ス = New c月間スケジュール16_通所リハ(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, _
                    d開始日時, d終了日時, s要介護度, _
                    iスケジュールObj.対象_通所_日常生活上の世話, _
                    iスケジュールObj.対象_16_月１回_訪問指導, iスケジュールObj.対象_通所_入浴, _
                    iスケジュールObj.対象_16_リハビリマネジメント, _
                    iスケジュールObj.対象_16_短期集中リハ, _
                    iスケジュールObj.対象_通所_栄養改善サービス, iスケジュールObj.対象_通所_口腔機能向上, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_16_月単位_退院日, "", iスケジュールObj.対象_16_認知症短期集中リハ, iスケジュールObj.対象_16_個別リハ, iスケジュールObj.対象_16_療法士体制強化, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_16_重度療養管理加算, iスケジュールObj.対象_XX_通所_送迎減算, iスケジュールObj.対象_XX_介護職員処遇改善加算, iスケジュールObj.対象_16_重度療養加算_摘要_利用者の状態)
                Case en.サービスコード種類ENUM.療養指導
                    o月間ス = New c月間スケジュール31_療養指導(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, _
                    d開始日時, d終了日時, _
                    iスケジュールObj.対象_3X_療養管理_資格者区分, iスケジュールObj.対象_3X_療養管理_指導費区分, iスケジュールObj.対象_3X_療養管理_薬学的管理指導, iスケジュールObj.対象_3X_療養管理_がん患者, iスケジュールObj.対象_3X_療養管理_医療機関または薬局の薬剤師, iスケジュールObj.対象_3X_療養管理_准看護師, iスケジュールObj.Is同一建物居住減算)
                Case en.サービスコード種類ENUM.予防療養指導
                    o月間ス = New c月間スケジュール34_予防療養指導(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, _
                    d開始日時, d終了日時, _
                    iスケジュールObj.対象_3X_療養管理_資格者区分, iスケジュールObj.対象_3X_療養管理_指導費区分, iスケジュールObj.対象_3X_療養管理_薬学的管理指導, iスケジュールObj.対象_3X_療養管理_がん患者, iスケジュールObj.対象_3X_療養管理_医療機関または薬局の薬剤師, iスケジュールObj.対象_3X_療養管理_准看護師, iスケジュールObj.Is同一建物居住減算)
                Case en.サービスコード種類ENUM.予防訪問介護
                    o月間ス = New c月間スケジュール61_予防訪問介護(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, s要介護度, _
                    d開始日時, d終了日時, _
                    iスケジュールObj.対象_61_予防訪問介護_介護費区分, iスケジュールObj.対象_11_初回加算, False, 0, 0, Nothing, iスケジュールObj.Is中山間地域事業所, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.対象_11_サービス提供責任者減算, iスケジュールObj.対象_11_生活機能向上連携加算, iスケジュールObj.対象_XX_介護職員処遇改善加算, iスケジュールObj.Is同一建物居住減算)
                Case en.サービスコード種類ENUM.予防訪問入浴
                    o月間ス = New c月間スケジュール62_予防訪問入浴(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, _
                    d開始日時, d終了日時, _
                    iスケジュールObj.対象_12_清拭又は部分浴, iスケジュールObj.対象_62_介護職員２人, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is中山間地域事業所, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.対象_XX_介護職員処遇改善加算, iスケジュールObj.Is同一建物居住減算)
                Case en.サービスコード種類ENUM.予防訪問看護
                    o月間ス = New c月間スケジュール63_予防訪問看護(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, _
                    d開始日時, d終了日時, _
                    iスケジュールObj.対象_13_資格者区分, _
                    iスケジュールObj.対象_13_二人訪問, iスケジュールObj.対象_13_二人訪問_複１, iスケジュールObj.対象_13_時間延長, iスケジュールObj.対象_63_月１回_緊急時訪問, iスケジュールObj.対象_63_区分_特別管理, "", "", "", Me.DB月単位情報_プラン.対象_63_特別管理加算区分, "", 0, Date.MinValue, "", 0, Date.MinValue, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is中山間地域事業所, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.対象_13_初回加算, iスケジュールObj.対象_13_一日での２回超, iスケジュールObj.対象_13_強制でリハビリ2超, iスケジュールObj.Is同一建物居住減算, Nothing)
                Case en.サービスコード種類ENUM.予防訪問リハ
                    o月間ス = New c月間スケジュール64_予防訪問リハ(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, _
                    d開始日時, d終了日時, iスケジュールObj.対象_64_集中リハビリ, _
                    iスケジュールObj.対象_64_月単位_退院日, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is中山間地域利用者, 2 = fc.ToInt(iスケジュールObj.対象_64_訪問介護連携加算, False), iスケジュールObj.Is同一建物居住減算)
                Case en.サービスコード種類ENUM.予防通所介護
                    ' The preventive day-service cases read the care level for the day number of
                    ' the record's own start date, not s要介護度. They receive the same value only
                    ' when that day lies in the checked month.
                    o月間ス = New c月間スケジュール65_予防通所介護(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, _
                    Me.保険証情報.要介護リスト(fc.d日付関係.日付D_Int(iスケジュールObj.サービス開始日時)), d開始日時, d終了日時, iスケジュールObj.対象_XX_減算指定, _
                    iスケジュールObj.対象_6X_運動器機能, iスケジュールObj.対象_6X_栄養改善, iスケジュールObj.対象_6X_口腔機能向上, iスケジュールObj.対象_6X_事業所評価, False, 0, 0, Nothing, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_65_生活機能向上グループ活動加算, iスケジュールObj.対象_6X_選択的サービス複数実施加算, iスケジュールObj.対象_XX_通所_送迎減算, iスケジュールObj.対象_XX_介護職員処遇改善加算)
                Case en.サービスコード種類ENUM.予防通所リハ
                    o月間ス = New c月間スケジュール66_予防通所リハ(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, _
                    Me.保険証情報.要介護リスト(fc.d日付関係.日付D_Int(iスケジュールObj.サービス開始日時)), d開始日時, d終了日時, iスケジュールObj.対象_XX_減算指定, _
                    iスケジュールObj.対象_6X_運動器機能, iスケジュールObj.対象_6X_栄養改善, iスケジュールObj.対象_6X_口腔機能向上, iスケジュールObj.対象_6X_事業所評価, False, 0, 0, Nothing, iスケジュールObj.Is中山間地域事業所, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_6X_選択的サービス複数実施加算, iスケジュールObj.対象_XX_通所_送迎減算, iスケジュールObj.対象_XX_介護職員処遇改善加算)

                Case en.サービスコード種類ENUM.夜間訪問介護
                    o月間ス = New c月間スケジュール71_夜間訪問介護(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, _
                    d開始日時, d終了日時, _
                    iスケジュールObj.対象_71_夜間訪問_介護費区分, iスケジュールObj.対象_71_夜間訪問_サービス区分, iスケジュールObj.対象_71_夜間訪問_２４時間通報対応加算, iスケジュールObj.対象_71_夜間訪問_市町村独自加算, False, 0, 0, Nothing, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.対象_XX_介護職員処遇改善加算, iスケジュールObj.Is同一建物居住減算)
                Case en.サービスコード種類ENUM.認知症通所介護
                    o月間ス = New c月間スケジュール72_認知症通所介護(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, s要介護度, _
                    iスケジュールObj.対象_通所_日常生活上の世話, d開始日時, d終了日時, iスケジュールObj.対象_XX_減算指定, _
                    iスケジュールObj.対象_通所_入浴, iスケジュールObj.対象_15_機能訓練, iスケジュールObj.対象_通所_栄養改善サービス, iスケジュールObj.対象_通所_口腔機能向上, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_XX_通所_送迎減算, iスケジュールObj.対象_XX_介護職員処遇改善加算)


                Case en.サービスコード種類ENUM.予防認知症通所介護
                    o月間ス = New c月間スケジュール74_予防認知症通所介護(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, s要介護度, _
                    iスケジュールObj.対象_通所_日常生活上の世話, d開始日時, d終了日時, iスケジュールObj.対象_XX_減算指定, _
                    iスケジュールObj.対象_通所_入浴, iスケジュールObj.対象_15_機能訓練, iスケジュールObj.対象_通所_栄養改善サービス, iスケジュールObj.対象_通所_口腔機能向上, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_XX_通所_送迎減算, iスケジュールObj.対象_XX_介護職員処遇改善加算)

                Case en.サービスコード種類ENUM.小規模多機能
                    ' Reads the office's small-multifunction start date, so obj事業所 must have been
                    ' found in the cache for this service type.
                    o月間ス = New c月間スケジュール73_小規模多機能(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, s要介護度, _
                    d開始日時, d終了日時,
                    iスケジュールObj.対象_7X_月１回_減算指定, iスケジュールObj.対象_7X_小規模多機能_サービス種別, False, 0, 0, Nothing, 2 = fc.ToInt(iスケジュールObj.対象_7X_小規模多機能_過少サービス減算あり, False),
                    iスケジュールObj.対象_7X_小規模多機能_認知症加算,
                    iスケジュールObj.対象_7X_小規模多機能_看護職員配置加算,
                    iスケジュールObj.対象_7X_小規模多機能_事業開始時支援加算,
                    obj事業所.詳細_小規模多機能_事業開始日,
                    iスケジュールObj.対象_7X_小規模多機能_市町村独自加算,
                    iスケジュールObj.対象_XX_サービス提供体制強化加算,
                    iスケジュールObj.対象_XX_介護職員処遇改善加算,
                    iスケジュールObj.Is同一建物居住減算, False)
                Case en.サービスコード種類ENUM.予防小規模多機能
                    o月間ス = New c月間スケジュール75_予防小規模多機能(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, s要介護度, _
                    d開始日時, d終了日時, iスケジュールObj.対象_7X_月１回_減算指定, iスケジュールObj.対象_7X_小規模多機能_サービス種別, False, 0, 0, Nothing, _
                    2 = fc.ToInt(iスケジュールObj.対象_7X_小規模多機能_過少サービス減算あり, False), iスケジュールObj.対象_7X_小規模多機能_事業開始時支援加算, obj事業所.詳細_介護予防小規模多機能_事業開始日, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.対象_XX_介護職員処遇改善加算, iスケジュールObj.Is同一建物居住減算, False)

                '----------------------------------------------------------
                Case en.サービスコード種類ENUM.保険外
                    o月間ス = New c月間スケジュール99_保険外(i_サービス種類コード, False, str更新キー, obj事業所, Me.公費リスト, _
                    d開始日時, d終了日時, iスケジュールObj.対象_99_保険外コード, iスケジュールObj.対象_99_サービス単位, iスケジュールObj.対象_99_時間指定区分, iスケジュールObj.対象_99_時間重複チェック, iスケジュールObj.対象_99_単価, iスケジュールObj.対象_99_保険外事業所名)
            End Select


            ' The first-occurrence entry goes in before the clones, so it precedes them in the
            ' list.
            Me.予定_月間スケジュールリスト.Add(o月間ス)
            '----------------------------------------------------------
            '以下、 行状態:完了　を追加
            Dim i開始日 As Integer = fc.d日付関係.日付D_Int(d開始日時)

            For i日 As Integer = 1 To i月末日
                ' Every day except the first occurrence is considered. Only days whose weekday
                ' index equals i曜日 get a clone.
                If i開始日 <> i日 Then
                    ' Each clone copies the template without its numeric fields. Its flag for the
                    ' first-occurrence day is zeroed so that day is counted only on the original
                    ' entry.
                    Dim o行状態_完了 As c請求_基本 = c請求_基本.Clone数値項目以外(o月間ス)
                    o行状態_完了.日付リスト.サービス日(0, i開始日) = 0

                    ' Year and month come from d開始日時, so the clones stay in the month of the first
                    ' occurrence. Example: a first Monday on day 3 yields clones on 10, 17, 24 and
                    ' 31 when those exist.
                    If i曜日 = fc.d日付関係.曜日_Index(DateSerial(fc.d日付関係.西暦Y_Int(d開始日時), fc.d日付関係.西暦M_Int(d開始日時), i日), False) Then

                        Dim d新_開始日 As Date = DateSerial(fc.d日付関係.西暦Y_Int(d開始日時), fc.d日付関係.西暦M_Int(d開始日時), i日)
                        Dim d新_終了日 As Date = d新_開始日
                        ' The end date moves one day past i日 only when the first occurrence's
                        ' end falls on a later day than its start.
                        If d開始日時.Date < d終了日時.Date Then
                            d新_終了日 = DateSerial(fc.d日付関係.西暦Y_Int(d開始日時), fc.d日付関係.西暦M_Int(d開始日時), i日 + 1)
                        End If

                        ' Each clone keeps the first occurrence's start and end times of day and
                        ' only changes the date part.
                        d新_開始日 = fc.d日付関係.西暦YMD(d新_開始日) & " " & fc.d日付関係.時間HM(d開始日時, False)
                        d新_終了日 = fc.d日付関係.西暦YMD(d新_終了日) & " " & fc.d日付関係.時間HM(d終了日時, False)

                        ' Registers the clone's own day as a detail line with the shared
                        ' public-expense list.
                        c請求_基本.Add明細行_日付リスト(o行状態_完了, d新_開始日, d新_終了日, 99999, Me.公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")

                        Me.予定_月間スケジュールリスト.Add(o行状態_完了)
                        '----------------------------------------------------------
                    End If
                End If
            Next

            ' Reaching here means the care level was uniform across the month.
            Return True
        End With
    End Function


    ''' <summary>
    ''' Picks the plan or actual sources, optionally appends a terminal-care entry for service types
    ''' 13, 76 or 77, and builds the matching ticket list from the combined schedule. It replaces
    ''' 予定_提供票リスト or 実績_提供票リスト outright.
    ''' </summary>
    Public Sub Make提供票リスト(ByVal ソート順指定 As en.ソート_請求_基本, ByVal is予定or実績 As en.プランまたは実績, Optional ByVal isサービス種別 As Boolean = False)
        With Me


            ' The plan sources are the default, and all three are switched together for actuals so
            ' the schedule, monthly info and unit list stay consistent.
            Dim DB月単位情報 As c請求_月単位情報 = Me.DB月単位情報_プラン
            ' Sc月間ス is a copy of the member schedule list, so the terminal-care entries added
            ' below stay out of 予定_/実績_月間スケジュールリスト. sc単位数 points at the
            ' unit-management list itself.
            Dim Sc月間ス As List(Of c請求_基本) = New List(Of c請求_基本)(Me.予定_月間スケジュールリスト)
            Dim sc単位数 As List(Of c単位数管理DB_データ) = Me.DB単位数管理プラン_リスト

            If is予定or実績 = en.プランまたは実績.実績 Then
                DB月単位情報 = Me.DB月単位情報_実績
                Sc月間ス = New List(Of c請求_基本)(Me.実績_月間スケジュールリスト)
                sc単位数 = Me.DB単位数管理実績_リスト
            End If

            '=======================================================================
            Dim iターミナル As Integer = fc.ToInt(DB月単位情報.ターミナルケア算定_サービス種類, False)
            If 0 < iターミナル Then
                If iターミナル = 13 OrElse "" = DB月単位情報.ターミナルケア算定_サービス種類 Then
                    ' Visiting-nursing terminal care is a single entry whose start and end are
                    ' both the death date, tied to the terminal-care office.
                    Dim 訪看 As New c月間スケジュール13_訪問看護(iターミナル, True, System.Guid.NewGuid.ToString, mCashManager.Get_サービス事業所情報_PK_Key(DB月単位情報.ターミナルケア算定_FK_事業所), Me.公費リスト, DB月単位情報.ターミナルケア_摘要_死亡日, DB月単位情報.ターミナルケア_摘要_死亡日, "00.正看護師", "2.あり", "2.あり", DB月単位情報.ターミナルケア_摘要_死亡日, "1.なし", "1.なし", "1.なし", "1.なし""1.なし", "1.なし", "1.なし", "", "", "1.なし", "", 0, Date.MinValue, "", 0, Date.MinValue, DB月単位情報.ターミナルケア算定_FK_事業所, "1.なし", False, False, "1.なし", "1.なし", "1.なし", "1.非該当", False, Date.MinValue, Nothing)
                    ' Goes only into the local copy, so only the ticket built below sees this
                    ' entry.
                    Sc月間ス.Add(訪看)
                    '----------------------------------------------------------

                    Dim 単位DBターミナル As c単位数管理DB_データ = c単位数管理DB_データ.Find(sc単位数, DB月単位情報.ターミナルケア算定_FK_事業所, iターミナル)

                    ' A unit-management record is created only when none exists for this office
                    ' and service type, so repeated calls do not add duplicates to the member
                    ' list.
                    If 単位DBターミナル Is Nothing Then
                        Dim s更新キーターミナル As String = DB月単位情報.PK_XXメイン
                        If "" = s更新キーターミナル Then
                            ' Without a stored main key, the key is built from the client key, the
                            ' billing year-month number and a trailing _0.
                            s更新キーターミナル = Me.FK_利用者 & "_" & fc.d日付関係.西暦YM_Int(Me.請求年月_月初) & "_0"
                        End If
                        '------------------------------------
                        単位DBターミナル = New c単位数管理DB_データ(s更新キーターミナル, Me.FK_利用者, DB月単位情報.ターミナルケア_摘要_死亡日, iターミナル, DB月単位情報.ターミナルケア算定_FK_事業所)
                        sc単位数.Add(単位DBターミナル)
                    End If
                ElseIf iターミナル = 76 Then
                    Dim o事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(DB月単位情報.ターミナルケア算定_FK_事業所)
                    ' The 76 terminal-care entry uses the month-end care level and the office's
                    ' treatment-improvement setting. Its start and end are the death date.
                    Dim 訪看 As New c月間スケジュール76_定期巡回随時訪問介護看護(iターミナル, True, System.Guid.NewGuid.ToString, o事業所, Me.公費リスト, Me.保険証情報.月末の要介護度, DB月単位情報.ターミナルケア_摘要_死亡日, DB月単位情報.ターミナルケア_摘要_死亡日, "2.Ⅰ（２）", 3, True, "00.正看護師", "2.あり", "2.該当", DB月単位情報.ターミナルケア_摘要_死亡日, "1.なし", "1.なし", "1.なし", "1.なし""1.なし", "1.なし", "1.なし", 0, Date.MinValue, "1.なし", 0, Date.MinValue, DB月単位情報.ターミナルケア算定_FK_事業所, False, 0, 0, Nothing, 1, "", False, False, "", "", o事業所.詳細_定期巡回随時訪問介護看護_介護職員処遇改善加算)
                    Sc月間ス.Add(訪看)
                    '----------------------------------------------------------
                    Dim 単位DBターミナル As c単位数管理DB_データ = c単位数管理DB_データ.Find(sc単位数, DB月単位情報.ターミナルケア算定_FK_事業所, iターミナル)

                    If 単位DBターミナル Is Nothing Then
                        Dim s更新キーターミナル As String = DB月単位情報.PK_XXメイン
                        If "" = s更新キーターミナル Then
                            s更新キーターミナル = Me.FK_利用者 & "_" & fc.d日付関係.西暦YM_Int(Me.請求年月_月初) & "_0"
                        End If
                        '------------------------------------
                        単位DBターミナル = New c単位数管理DB_データ(s更新キーターミナル, Me.FK_利用者, DB月単位情報.ターミナルケア_摘要_死亡日, iターミナル, DB月単位情報.ターミナルケア算定_FK_事業所)
                        sc単位数.Add(単位DBターミナル)
                    End If
                ElseIf iターミナル = 77 Then
                    ' Type 77 terminal care is added only when the schedule has no other entries,
                    ' i.e. when only terminal care is billed that month.
                    If 0 = Sc月間ス.Count Then
                        ' The exclusion array has 32 slots (0 to 31), enough to index by day
                        ' number.
                        Dim arrマージ除外 As String() = New String(31) {}
                        Dim m月単位 As New c月間DB_データ()
                        With m月単位
                            .対象_サービス種類 = c請求_基本.Getサービス種類名称(iターミナル, en.Getサービス種類名称_オプション.番号つき)
                            .FK_サービス事業所 = DB月単位情報.ターミナルケア算定_FK_事業所
                            ' A synthetic monthly record supplies the terminal-care code and the
                            ' death date. Its fixed 6:00–7:00 slot on the first of the month just
                            ' gives the record a start and end.
                            .対象_サービスコード = c月間スケジュール77_複合型サービス.Codeターミナルケア加算
                            .対象_7X_小規模多機能_サービス種別 = en.小規模多機能サービス種別.訪問.enumToString(True)
                            .サービス開始日時 = fc.d日付関係.西暦YMD(Me.請求年月_月初) & " 6:00:00"
                            .サービス終了日時 = fc.d日付関係.西暦YMD(Me.請求年月_月初) & " 7:00:00"

                            .対象_7X_死亡日 = DB月単位情報.ターミナルケア_摘要_死亡日
                        End With
                        ' The composite-service calculator is set to bill terminal care only. It
                        ' is fed an empty monthly-schedule list plus the synthetic record, and its
                        ' result is wrapped as one schedule entry.
                        Dim 小規模多機能 As New c介護保険_77複合型サービス
                        小規模多機能._pIsターミナルケアのみ算定 = True
                        小規模多機能.s_set月間スケジュール等To介護保険情報(Me.FK_利用者, False, Me.保険証情報.要介護リスト, New List(Of c月間DB_データ), m月単位, DB月単位情報, arrマージ除外)
                        Dim 月間ス介護 As New c月間スケジュール77_複合型サービス(True, System.Guid.NewGuid.ToString, Me.公費リスト, 小規模多機能)

                        Sc月間ス.Add(月間ス介護)

                        '----------------------------------------------------------
                        Dim 単位DBターミナル As c単位数管理DB_データ = c単位数管理DB_データ.Find(sc単位数, DB月単位情報.ターミナルケア算定_FK_事業所, iターミナル)

                        If 単位DBターミナル Is Nothing Then
                            Dim s更新キーターミナル As String = DB月単位情報.PK_XXメイン
                            If "" = s更新キーターミナル Then
                                s更新キーターミナル = Me.FK_利用者 & "_" & fc.d日付関係.西暦YM_Int(Me.請求年月_月初) & "_0"
                            End If
                            '------------------------------------
                            単位DBターミナル = New c単位数管理DB_データ(s更新キーターミナル, Me.FK_利用者, DB月単位情報.ターミナルケア_摘要_死亡日, iターミナル, DB月単位情報.ターミナルケア算定_FK_事業所)
                            sc単位数.Add(単位DBターミナル)
                        End If

                    End If
                End If
            End If

            ' The ticket list is rebuilt from an empty list, then each remake pass returns a new
            ' list that replaces the previous one. The order is base tickets, regional additions,
            ' then staff treatment improvement.
            If is予定or実績 = en.プランまたは実績.プラン Then
                Me.予定_提供票リスト = New List(Of c請求_基本)
                c請求_基本.Make提供票(ソート順指定, Sc月間ス, Me.予定_提供票リスト, Me.公費リスト, isサービス種別)

                ' Both remake passes get the same schedule copy that produced the base tickets,
                ' including any terminal-care entry.
                Me.予定_提供票リスト = New_Remake特地加算行_国保連用(Sc月間ス, Me.予定_提供票リスト)

                Me.予定_提供票リスト = New_Remake介護職員処遇改善加算行_国保連用(Sc月間ス, Me.予定_提供票リスト)

            Else
                Me.実績_提供票リスト = New List(Of c請求_基本)
                ' The actual-results branch follows the same three steps as the plan branch,
                ' writing to the actual ticket list.
                c請求_基本.Make提供票(ソート順指定, Sc月間ス, Me.実績_提供票リスト, Me.公費リスト, isサービス種別)

                Me.実績_提供票リスト = New_Remake特地加算行_国保連用(Sc月間ス, Me.実績_提供票リスト)

                Me.実績_提供票リスト = New_Remake介護職員処遇改善加算行_国保連用(Sc月間ス, Me.実績_提供票リスト)
            End If


        End With
    End Sub

End Class
