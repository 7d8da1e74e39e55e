''' <summary>
''' 介護スケジュールセルデータ Ver0.0.1　幅3　高2
''' Ver0.0.1 LoadDBデータの実績と計画 に対応
''' </summary>
''' <remarks></remarks>
Public Class c医療_月間DB_データ

    ''' <summary>
    ''' Identifies one schedule row. WriteDB_介護スケジュールリストから保存 matches screen items to stored rows by
    ''' this key alone, so it must be unique within one FK_メイン; in debug builds a duplicate raises a
    ''' message box and stops.
    ''' </summary>
    Public 更新キー As String
    ''' <summary>
    ''' WriteDB_介護スケジュールリストから保存 overwrites this on every item it saves. f_Get医療_前月最終週データ uses only
    ''' its first nine characters as a prefix when searching other months.
    ''' </summary>
    Public FK_メイン As String '個々では作らない。
    Public FK_利用者 As String
    ''' <summary>
    ''' SaveData_Ado replaces this with the name from the user cache before every save, so values
    ''' set here by callers are not kept.
    ''' </summary>
    Public 氏名 As String
    ''' <summary>
    ''' The start and end times drive _Minute提供時間 and Isスケジュール_一致, and the start time also decides
    ''' which week a row belongs to when looking back into the previous month.
    ''' </summary>
    Public サービス開始日時 As DateTime
    Public サービス終了日時 As DateTime
    ''' <summary>
    ''' Stored as a string. _療養費区分 converts it to and from en療養費区分 through Lib医療訪問看護, while
    ''' is同日日に３人以上 parses the raw string directly.
    ''' </summary>
    Public 療養費区分 As String
    Public 資格者区分 As String
    Public 対象_サービス種類 As String
    Public 対象_サービスコード As String
    Public 対象_サービスコード名称 As String
    Public 難病複数回訪問加算 As Boolean
    Public 延長時間加算 As String
    Public 緊急訪問看護加算 As Boolean
    Public 長時間訪問看護加算 As Boolean
    Public 乳幼児加算 As Boolean
    Public 幼児加算 As Boolean
    Public 複数名訪問看護加算 As String
    Public 訪問看護管理療養費 As String
    Public 退院時共同指導加算 As String
    Public 退院支援指導加算 As Boolean
    Public 在宅患者緊急時カンファレンス加算 As Boolean
    Public 体制加算_２４時間 As String
    Public 在宅患者連携指導加算 As Boolean

    ''' <summary>
    ''' DB処理の1処理ログ。200資枚
    ''' </summary>
    ''' <remarks></remarks>
    Public 処理ログ As String

    Public 夜間早朝加算 As Boolean
    Public 深夜加算 As Boolean
    Public 特別管理指導加算 As Boolean
    Public 特別管理加算 As String
    Public 精神科重症患者早期集中支援管理連携加算 As Boolean
    Public 精神科複数回訪問加算 As Boolean

    Public Overrides Function ToString() As String
        ' Calls _aDebug, so every ToString call goes through the user cache lookup.
        Return $"{_aDebug} {療養費区分} {対象_サービスコード}"
    End Function

    ''' <summary>
    ''' プロパティーで表現してください
    ''' </summary>
    Public ReadOnly Property _Minute提供時間() As Integer
        Get
            ' The span is converted to whole minutes; for example, 10:00 to 10:45 gives 45. If the
            ' end is before the start, the result is negative.
            Return ToInt(サービス終了日時.Subtract(サービス開始日時).TotalMinutes, False)
        End Get
    End Property

    Public Shared ReadOnly Property _TBL名(ByVal 予定または実績 As en.プランまたは実績) As String
        Get
            ' Picks the results table or the plan table; IIf returns Object, which is converted
            ' back to String on return.
            Return IIf(予定または実績 = TelmeVik.en.プランまたは実績.実績, "T_実績管理_医療_月間", "T_予定管理_医療_月間")
        End Get
    End Property

    Public ReadOnly Property _aDebug() As String
        Get
            Dim r利用者 As cCashRiyosya
            ' Depends on the cache returning a record for FK_利用者, because simei is read from it
            ' without a check.
            r利用者 = mCashManager.Get利用者情報(FK_利用者)
            ' Shows "(不明)" for a null start or end date. The start is shown as a full Japanese-era
            ' date and time, the end as hours and minutes only.
            Return $"{r利用者.simei} 日時：{IIf(mAdo.isNullDate(サービス開始日時), "(不明)", d日付関係.和暦YMDHM(サービス開始日時))} ～ {IIf(mAdo.isNullDate(サービス終了日時), "(不明)", d日付関係.時間HM(サービス終了日時, False))} "
        End Get
    End Property

    ''' <summary>
    ''' Starts as an empty array so the getter can tell it has not been filled yet; UBound of an
    ''' empty array is -1.
    ''' </summary>
    Private Shared mPublicFieldList As Reflection.FieldInfo() = {}
    Public Shared ReadOnly Property MyPublicFieldList As Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                ' GetFields with no flags returns only public fields, so the m-prefixed backing
                ' fields and all properties (the Is flags and the region below) are left out of
                ' load, save, Clone and diff.
                mPublicFieldList = (New c医療_月間DB_データ()).GetType().GetFields
            End If
            Return mPublicFieldList
        End Get
    End Property

    ''' <summary> 月初週の前月分の最終週分のデータを返す
    ''' </summary>
    ''' <param name="w週初日">月初週(月初の下旬終了週)から最終週をさがすので月初.週初を渡す</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function f_Get医療_前月最終週データ(ByVal w週初日 As DateTime, ByVal i予定or実績 As en.プランまたは実績) As List(Of c医療_月間DB_データ)

        ' A local cursor that, inside this function, hides the mAdo name used by _aDebug.
        Dim mAdo = AdoObj_Seq

        '週初日=700点＿2019/02/25(月)週　と月末=02/28(木)の月内最終週を取る。
        '例1　2019/02/01(金)～2019/02/03(日)分　+　02/25(月)週（前月分の取り込みはなし）を取得する事になる
        '例2  2019/01/20(日)～2019/01/26(土)分　+　12/31(月)週を取得する事になる
        Dim w月末日 As DateTime = d日付関係.月末(w週初日)
        '範囲比較する。
        Dim wFK_ProcessMain As String = Mid(Me.FK_メイン, 1, 9) & d日付関係.西暦YM_Int(w週初日)
        ' Both table names follow the plan/results choice, so plan rows are only joined to plan
        ' billing rows.
        Dim w請求TBL月 As String = c医療_請求_月単位情報.get__TBL名(i予定or実績)
        Dim wスケTBL月 As String = c医療_月間DB_データ._TBL名(i予定or実績)
        ' Joins schedule rows B to billing rows A of that month, excluding those whose state is 試算
        ' and those marked deleted. It keeps rows that start from the week's first day at 00:00:00
        ' through month end at 23:59:59.
        Dim wSQL = "select B.* FROM [{0}] AS B,(SELECT FK_メイン, 状態 FROM [{1}] WHERE (FK_メイン LIKE '{2}%') AND (状態 <> '{3}') AND (レコード削除情報 IS NULL)) AS A where " & _
            "(B.サービス開始日時 BETWEEN '{4}' AND '{5}') AND " & _
            "(B.FK_メイン = A.FK_メイン) " & _
            "AND (レコード削除情報 IS NULL)"
        ' Only the key prefix has its quotes doubled; the dates come from date formatting and 試算
        ' is a fixed literal.
        Dim sql = String.Format(wSQL, wスケTBL月, w請求TBL月, Replace(wFK_ProcessMain, "'", "''"), "試算", d日付関係.西暦YMD(w週初日) & " 00:00:00", d日付関係.西暦YMD(w月末日) & " 23:59:59")

        mAdo.GetRs_SelectAll("", sql, "")

        Dim ret As New List(Of c医療_月間DB_データ)
        Dim rSch As c医療_月間DB_データ
        ' Each row is loaded through LoadData_Ado, so every returned item is flagged as existing
        ' rather than new.
        Do While Not mAdo.EOF

            rSch = New c医療_月間DB_データ
            rSch.LoadData_Ado(mAdo)
            ret.Add(rSch)
            mAdo.MoveNext()
        Loop

        Return ret
    End Function

    ''' <summary> 前月分の最終週を持ってくる
    ''' 前月分の取り込み対象はスケジュール範囲の開始-0～1
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function f_Get医療_前月最終週データ(ByVal iスケジュール As c医療_月間DB_データ, ByVal i予定or実績 As en.プランまたは実績) As List(Of c医療_月間DB_データ)
        ' Finds the first day of the week that contains the schedule's start.
        Dim w週初日 As DateTime = d日付関係.週初日(iスケジュール.サービス開始日時)
        ' If that week starts in the same month, it does not reach into the previous month, so
        ' there is nothing to fetch and an empty list is returned.
        If d日付関係.西暦M_Int(w週初日) = d日付関係.西暦M_Int(iスケジュール.サービス開始日時) Then
            Return New List(Of c医療_月間DB_データ)
        End If
        ' Example: for a start of 2019/03/01 whose week begins 2019/02/25, the months differ. The
        ' call therefore passes 02/25 and the query covers 02/25 00:00:00 to 02/28 23:59:59. The
        ' main-key prefix comes from Me, not from iスケジュール.
        Return Me.f_Get医療_前月最終週データ(d日付関係.週初日(d日付関係.月初(iスケジュール.サービス開始日時)), i予定or実績)
    End Function


    Public Sub Clone(ByVal iOrgデータ As c医療_月間DB_データ)
        ' Assigns every public field from the source by reflection; reference-typed values are
        ' assigned as they are, not copied.
        For Each wFI In MyPublicFieldList()
            wFI.SetValue(Me, wFI.GetValue(iOrgデータ))
        Next
        ' The two flags are auto-properties, not fields, so they must be copied by hand; the
        ' region properties below are not copied at all.
        Me.Is新規スケジュール = iOrgデータ.Is新規スケジュール
        Me.Is既存スケジュール = iOrgデータ.Is既存スケジュール
    End Sub

    Public Property Is既存スケジュール As Boolean

    ''' <summary>
    ''' A fresh object counts as new; LoadData_Ado and Resetフラグ_医療スケジュール flip both flags to mark it
    ''' as existing.
    ''' </summary>
    Public Property Is新規スケジュール As Boolean = True

    Public Sub New()
        ' Format(3, "##") produces "3", so every new row starts with service type "3".
        Me.対象_サービス種類 = Format(3, "##")
    End Sub

    Public Sub New(ByVal iFK_利用者 As String, ByVal iFK_メイン As String)
        ' Runs the parameterless constructor first so the default service type is also set here.
        MyClass.New()
        Me.FK_利用者 = iFK_利用者
        Me.FK_メイン = iFK_メイン
    End Sub
    ''' <summary>
    ''' The numeric values matter: is同日日に３人以上 compares the parsed 療養費区分 string against 10 and 11.
    ''' </summary>
    Enum en療養費区分
        未指定 = 0
        療養費Ⅰ = 1
        療養費Ⅱ = 2
        療養費Ⅲ = 3
        精神療養費Ⅰ = 4
        精神療養費Ⅱ = 5
        精神療養費Ⅲ = 6
        精神療養費Ⅳ = 7
        情報提供療養費 = 8
        ターミナルケア療養費 = 9
        療養費Ⅱ３人以上 = 10
        精神療養費Ⅲ３人以上 = 11
    End Enum
    Enum en資格者区分
        未指定 = 0
        正看護師等 = 1
        理学療法士等 = 2
        作業療法士 = 3
        准看護師 = 4
        がんケア専門 = 5
        褥瘡ケア専門 = 6
    End Enum

    ''' <summary>
    ''' サービスコードベースの療養費区分
    ''' (同一日に３人以上の場合は両方返す)
    ''' </summary>
    Public Property _療養費区分 As c医療_月間DB_データ.en療養費区分
        Get
            Return Lib医療訪問看護.get療養費区分ForDBデータ(Me.療養費区分)
        End Get
        Set(value As c医療_月間DB_データ.en療養費区分)
            Me.療養費区分 = Lib医療訪問看護.set療養費区分ForDBデータ(value)
        End Set
    End Property

    Public ReadOnly Property is同日日に３人以上() As Boolean
        Get
            ' True when the stored string parses to 10 or 11; for example, "10" gives True and "2"
            ' gives False. Or evaluates both comparisons.
            Return ToInt(療養費区分, False) = en療養費区分.療養費Ⅱ３人以上 Or ToInt(療養費区分, False) = en療養費区分.精神療養費Ⅲ３人以上
        End Get
    End Property

    ''' <summary>
    ''' Holds only a constant; MustInherit stops it from being created.
    ''' </summary>
    Public MustInherit Class 療養費区分_定数
        Public Const サービスコード名_同一日に３人以上 As String = "３人以上"
    End Class

    ''' <summary>
    ''' Values not given explicitly follow on from the one before, so ed is 1 and 深夜 is 2.
    ''' </summary>
    Enum en時間外加算区分
        なし = 0
        ed
        深夜
    End Enum

    Enum en同行者区分
        未指定 = 0
        正看護師 = 1
        理学療法士等 = 2
        作業療法士 = 3
        准看護師 = 4
        看護補助者 = 5
        精神保健福祉士 = 6
    End Enum


    Public Property _機能強化型_区分 As String
    Public ReadOnly Property 管理療養費_月初日のサービスコードコード As String
        Get
            ' The match is on the exact text including its leading number. "2.機能強化型1" gives B312,
            ' "3.機能強化型2" gives B313, and any other value, including Nothing, falls back to the
            ' shared default code.
            If Me._機能強化型_区分 = "2.機能強化型1" Then
                Return "B312"
            ElseIf Me._機能強化型_区分 = "3.機能強化型2" Then
                Return "B313"
            End If
            Return c月間スケジュール13_訪問看護.Code医療_訪問看護管理療養費１
        End Get
    End Property

#Region "新規項目"
    ''' <summary>
    ''' These properties use private backing fields, which the public field list does not include.
    ''' Their values are therefore never read from or written to the database by
    ''' Load_1レコード/Save_1レコード, nor copied by Clone.
    ''' </summary>
    Private m基本療養費算定 As Boolean
    Public Property _基本療養費算定 As Boolean
        Get
            Return m基本療養費算定
        End Get
        Set(value As Boolean)
            m基本療養費算定 = value
        End Set
    End Property
    Private mIs算定OK_医療_日数制限 As Boolean
    Public Property _Is算定OK_医療_日数制限 As Boolean
        Get
            Return mIs算定OK_医療_日数制限
        End Get
        Set(value As Boolean)
            mIs算定OK_医療_日数制限 = value
        End Set
    End Property
    Private m回数 As Integer
    Public Property _回数 As Integer
        Get
            Return m回数
        End Get
        Set(value As Integer)
            m回数 = value
        End Set
    End Property
    Private m金額 As Integer
    Public Property _金額 As Integer
        Get
            Return m金額
        End Get
        Set(value As Integer)
            m金額 = value
        End Set
    End Property
    Private m複数回訪問加算_回数 As Integer
    Public Property _複数回訪問加算_回数 As Integer
        Get
            Return m複数回訪問加算_回数
        End Get
        Set(value As Integer)
            m複数回訪問加算_回数 = value
        End Set
    End Property
    Private m訪問看護管理療養費_回数 As Integer
    Public Property _訪問看護管理療養費_回数 As Integer
        Get
            Return m訪問看護管理療養費_回数
        End Get
        Set(value As Integer)
            m訪問看護管理療養費_回数 = value
        End Set
    End Property
    Private m幼児加算 As Boolean
    Public Property _幼児加算 As Boolean
        Get
            Return m幼児加算
        End Get
        Set(value As Boolean)
            m幼児加算 = value
        End Set
    End Property
    Private m乳幼児加算 As Boolean
    Public Property _乳幼児加算 As Boolean
        Get
            Return m乳幼児加算
        End Get
        Set(value As Boolean)
            m乳幼児加算 = value
        End Set
    End Property
    Private m夜間早朝加算 As Boolean
    Public Property _夜間早朝加算 As Boolean
        Get
            Return m夜間早朝加算
        End Get
        Set(value As Boolean)
            m夜間早朝加算 = value
        End Set
    End Property
    Private m深夜加算 As Boolean
    Public Property _深夜加算 As Boolean
        Get
            Return m深夜加算
        End Get
        Set(value As Boolean)
            m深夜加算 = value
        End Set
    End Property
    Private m基本療養費Ⅲ_回数 As Integer
    Public Property _基本療養費Ⅲ_回数 As Integer
        Get
            Return m基本療養費Ⅲ_回数
        End Get
        Set(value As Integer)
            m基本療養費Ⅲ_回数 = value
        End Set
    End Property
    Private m精神基本療養費Ⅳ_回数 As Integer
    Public Property _精神基本療養費Ⅳ_回数 As Integer
        Get
            Return m精神基本療養費Ⅳ_回数
        End Get
        Set(value As Integer)
            m精神基本療養費Ⅳ_回数 = value
        End Set
    End Property
    Private m在宅患者連携指導加算 As Boolean
    Public Property _在宅患者連携指導加算 As Boolean
        Get
            Return m在宅患者連携指導加算
        End Get
        Set(value As Boolean)
            m在宅患者連携指導加算 = value
        End Set
    End Property
    Private m特別地域訪問看護加算 As Boolean
    Public Property _特別地域訪問看護加算 As Boolean
        Get
            Return m特別地域訪問看護加算
        End Get
        Set(value As Boolean)
            m特別地域訪問看護加算 = value
        End Set
    End Property
    Private m退院支援指導加算 As Boolean
    Public Property _退院支援指導加算 As Boolean
        Get
            Return m退院支援指導加算
        End Get
        Set(value As Boolean)
            m退院支援指導加算 = value
        End Set
    End Property
    Private m２４時間体制加算_区分 As Integer
    Public Property _２４時間体制加算_区分 As Integer
        Get
            Return m２４時間体制加算_区分
        End Get
        Set(value As Integer)
            m２４時間体制加算_区分 = value
        End Set
    End Property
    Private m精神科複数回訪問加算_回数 As Integer
    Public Property _精神科複数回訪問加算_回数 As Integer
        Get
            Return m精神科複数回訪問加算_回数
        End Get
        Set(value As Integer)
            m精神科複数回訪問加算_回数 = value
        End Set
    End Property
    Private m特別管理加算_区分 As Integer
    Public Property _特別管理加算_区分 As Integer
        Get
            Return m特別管理加算_区分
        End Get
        Set(value As Integer)
            m特別管理加算_区分 = value
        End Set
    End Property
    Private m退院時共同指導加算_区分 As Integer
    Public Property _退院時共同指導加算_区分 As Integer
        Get
            Return m退院時共同指導加算_区分
        End Get
        Set(value As Integer)
            m退院時共同指導加算_区分 = value
        End Set
    End Property
    Private m特別管理指導加算_区分 As Integer
    Public Property _特別管理指導加算_区分 As Integer
        Get
            Return m特別管理指導加算_区分
        End Get
        Set(value As Integer)
            m特別管理指導加算_区分 = value
        End Set
    End Property
    Private m在宅患者緊急時カンファレンス加算 As Boolean
    Public Property _在宅患者緊急時カンファレンス加算 As Boolean
        Get
            Return m在宅患者緊急時カンファレンス加算
        End Get
        Set(value As Boolean)
            m在宅患者緊急時カンファレンス加算 = value
        End Set
    End Property
    Private m複数名訪問看護加算 As String
    Public Property _複数名訪問看護加算 As String
        Get
            Return m複数名訪問看護加算
        End Get
        Set(value As String)
            m複数名訪問看護加算 = value
        End Set
    End Property
    Private m複数名訪問看護加算_回数 As Integer
    Public Property _複数名訪問看護加算_回数 As Integer
        Get
            Return m複数名訪問看護加算_回数
        End Get
        Set(value As Integer)
            m複数名訪問看護加算_回数 = value
        End Set
    End Property
    Private m長時間訪問看護加算 As Boolean
    Public Property _長時間訪問看護加算 As Boolean
        Get
            Return m長時間訪問看護加算
        End Get
        Set(value As Boolean)
            m長時間訪問看護加算 = value
        End Set
    End Property
    Private m長時間訪問看護加算_回数 As Integer
    Public Property _長時間訪問看護加算_回数 As Integer
        Get
            Return m長時間訪問看護加算_回数
        End Get
        Set(value As Integer)
            m長時間訪問看護加算_回数 = value
        End Set
    End Property
    Private m緊急訪問看護加算 As Boolean
    Public Property _緊急訪問看護加算 As Boolean
        Get
            Return m緊急訪問看護加算
        End Get
        Set(value As Boolean)
            m緊急訪問看護加算 = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' アクティブの処理内容コード":.メイン名.変更ID.スタッフID.コンピュータID
    ''' </summary>
    ''' <param name="iログ_リスト"></param>
    ''' <remarks></remarks>
    Public Sub ログ設定(ByVal iログ_リスト As List(Of String))
        ' A null or empty list adds no log entry at all.
        If iログ_リスト Is Nothing OrElse iログ_リスト.Count = 0 Then Exit Sub

        Dim ret As String = ""
        For Each iログデータ In iログ_リスト
            ' Joins entries with "/"; for example, ["a","b"] becomes "a/b". If the first entry is
            ' empty, the next one gets no leading slash.
            If "" <> ret Then ret &= "/" 'サービス実施記録から月間表にもどったら、
            ret &= iログデータ
        Next
        Call ログ設定(ret)


    End Sub
    Public Sub ログ設定(ByVal iログデータ As String)
        処理ログ = ログ設定(処理ログ, iログデータ)
    End Sub
    ''' <summary>
    ''' Each entry has the form "date time.user.computer&gt;text", built from the current date and
    ''' time, the login user and the machine name.
    ''' </summary>
    Public Shared Function ログ設定(ByVal i元のログデータ As String, ByVal i追加ログ As String) As String

        Dim ret As String = fc.d日付関係.西暦YMD(fc.d日付関係.当日) & " " & fc.d日付関係.時間HMS(fc.d日付関係.当日, False)

        ret &= "." & PropRes.LoginUser & "." & fc.nネットワーク関係.コンピュータ名 & ">"
        ret &= i追加ログ

        ' Entries are separated by Chr(27) and only the last 200 characters are kept. For example,
        ' 190 existing characters plus 1 separator plus a 30-character entry make 221, so the
        ' oldest 21 characters are dropped.
        Return Right(i元のログデータ & Chr(27) & ret, 200)

    End Function

    Public Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean

        ' Fills every public field of this object from the cursor's current record.
        adoObj.Load_1レコード(Me, MyPublicFieldList)

        ' Marks the object as coming from the database; the insert, update or delete decision
        ' itself relies on 更新キー matching, not on these flags.
        Me.Is既存スケジュール = True
        Me.Is新規スケジュール = False

        Return True

    End Function

    Public Function Getフィールド更新情報(ByVal iOrgデータ As c医療_月間DB_データ) As List(Of String)

        ' With no original to compare against, a one-line "new" entry is returned instead of a
        ' field diff.
        If iOrgデータ Is Nothing Then Return New List(Of String)({"【新規作成】"})

        Dim ret As New List(Of String)

        For Each iFI In MyPublicFieldList()

            Dim wValue As String = ""
            Dim wValueOrg As String = ""
            ' Values are compared as strings, with Nothing treated as "", so Nothing and an empty
            ' string count as equal.
            If Not iFI.GetValue(Me) Is Nothing Then wValue = iFI.GetValue(Me).ToString
            If Not iFI.GetValue(iOrgデータ) Is Nothing Then wValueOrg = iFI.GetValue(iOrgデータ).ToString

            If wValue <> wValueOrg Then

                ' Each difference is written as "field＝old→new".
                ret.Add(iFI.Name & "＝" & wValueOrg & "→" & wValue)
            End If

        Next

        If 0 < ret.Count Then
            Return ret
        Else
            ' Returns Nothing, not an empty list, when nothing changed; WriteDB_介護スケジュールリストから保存
            ' tests for Nothing to skip unchanged rows.
            Return Nothing
        End If


    End Function

    ''' <summary>
    ''' ボタンクリック時に直接DBを保存していく形
    ''' </summary>
    ''' <returns></returns>
    Public Function SaveData_Ado(ByVal adoObj As cAdo) As Boolean

        Dim w利用者 As cCashRiyosya

        ' The name is refreshed from the user cache before saving, so the cache must hold a record
        ' for FK_利用者.
        w利用者 = mCashManager.Get利用者情報(Me.FK_利用者)
        Me.氏名 = w利用者.simei '利用者名_苗字

        ' Writes every public field to the cursor's current record; the caller must first position
        ' the cursor or call Append.
        adoObj.Save_1レコード(Me, MyPublicFieldList)

        Return True


    End Function

    Public Function DeleteData_Ado(ByVal adoObj As cAdo, ByVal 削除要因 As String) As Boolean

        ' The reason is appended to the log and written into the record's 処理ログ column before
        ' Delete and Update are called on that record.
        Me.ログ設定(削除要因)
        adoObj.SetString("処理ログ", Me.処理ログ)
        '↓ここを追加する事によって再作成時や削除時に履歴からの復活可能（実績、計画資枚で別管理で可能やと思う）
        adoObj.Delete()
        adoObj.Update()

        Return True


    End Function

    ''' <summary>
    ''' EXCELの突合せ用に仮作成する処理。
    ''' Format：サービス内容スケジュール表のスケジュールアイテム（DBデータ）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Make仮の介護訪問看護スケジュール(ByVal i医療_月間スケジュール As c医療_月間DB_データ) As c月間DB_データ

        ' Converts one medical row into the general monthly row type used for the Excel
        ' comparison. It copies key, user, times and code, and takes the provider from the cache
        ' for medical home nursing.
        Dim ret As New c月間DB_データ
        Dim r As c医療_月間DB_データ = i医療_月間スケジュール

        ret.更新キー = r.更新キー
        ret.FK_XXメイン = r.FK_メイン

        ret.FK_利用者 = r.FK_利用者
        ret.FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(en.保険請求対象サービス.医療_訪問看護)

        ret.対象_サービス種類 = c請求_基本.Getサービス種類名称(en.保険請求対象サービス.医療_訪問看護, en.Getサービス種類名称_オプション.番号つき)
        ret.サービス開始日時 = r.サービス開始日時
        ret.サービス終了日時 = r.サービス終了日時
        ret.対象_サービスコード = r.対象_サービスコード
        ret.対象_サービスコード名称 = r.対象_サービスコード名称
        ' The attached medical data is a fresh clone, so later edits to the returned row do not
        ' change the source object.
        ret._医療_月間DB_データ = New c医療_月間DB_データ
        ret._医療_月間DB_データ.Clone(i医療_月間スケジュール)
        ret.Is新規スケジュール = False
        ' Flags the result as loaded and not new.
        ret.IsLoad = True '再作成

        r = Nothing

        Return ret


    End Function

    ''' <summary>
    ''' Two schedules count as the same when their start and end times are equal; codes and all
    ''' other fields are ignored. Neither argument may be Nothing.
    ''' </summary>
    Public Shared Function Isスケジュール_一致(ByVal x As c医療_月間DB_データ, ByVal y As c医療_月間DB_データ) As Boolean

        If x.サービス開始日時 <> y.サービス開始日時 Then Return False
        If x.サービス終了日時 <> y.サービス終了日時 Then Return False

        Return True


    End Function

    ''' <summary>
    ''' サービス内容スケジュール表のスケジュールアイテム（DBデータ）　リストの生成
    ''' </summary>
    ''' <param name="i医療_月間スケジュール_リスト">サービス内容スケジュール表のアイテム用（DBデータ）</param>
    ''' <param name="io月間DBスケジュール_リスト">サービス内容スケジュール表の表示スケジュール（表示用リスト）</param>
    ''' <remarks></remarks>
    Public Shared Sub ReadDB_介護スケジュールリストへ追加(ByVal i医療_月間スケジュール_リスト As List(Of c医療_月間DB_データ),
                                                   ByVal io月間DBスケジュール_リスト As List(Of c月間DB_データ))

        ' Converts each item in order and appends it; the output list is not cleared first.
        For Each w月間スケジュールitem As c医療_月間DB_データ In i医療_月間スケジュール_リスト
            With w月間スケジュールitem

                io月間DBスケジュール_リスト.Add(c医療_月間DB_データ.Make仮の介護訪問看護スケジュール(w月間スケジュールitem))

            End With
        Next

    End Sub

    ''' <summary>
    ''' スケジュールリストの保存
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="i予定または実績"></param>
    ''' <param name="iFK_メイン"></param>
    ''' <param name="i医療データ_リスト"></param>
    ''' <remarks></remarks>
    Public Shared Sub WriteDB_介護スケジュールリストから保存(ByVal adoObj As cAdo,
                                                ByVal i予定または実績 As en.プランまたは実績,
                                                ByVal iFK_メイン As String,
                                                ByVal i医療データ_リスト As List(Of c医療_月間DB_データ))

        ' Stamps every item with the given main key. The nested loop then checks each pair for a
        ' repeated 更新キー; Equals is not overridden, so an item only skips itself.
        For Each wItem In i医療データ_リスト
            wItem.FK_メイン = iFK_メイン
            For Each wItem2 In i医療データ_リスト
                If wItem.Equals(wItem2) Then '自分なので同一
                ElseIf wItem.更新キー = wItem2.更新キー Then
                    If _IsDebug() Then
                        MsgBox("スケジュールの更新キーが重複！")
                        Stop
                    End If
                End If
            Next
        Next


        ' Every screen item starts as an insert candidate and is removed once a stored row with
        ' the same key is found.
        Dim wInsert_list As New List(Of c医療_月間DB_データ)
        For Each wItem In i医療データ_リスト
            wInsert_list.Add(wItem)
        Next

        Dim wUpdate_list As New List(Of c医療_月間DB_データ)
        Dim wDelete_list As New List(Of c医療_月間DB_データ)
        ' Walks the stored rows for this main key. For example, with screen keys {A,B,C} and
        ' stored keys {B,D}: B is compared, A and C are inserted, and D is deleted.
        For Each wAdoObj As cAdo In New SelectAll(_TBL名(i予定または実績), $"[FK_メイン] = '{Replace(iFK_メイン, "'", "''")}'", "", adoObj)

            Dim wItem As New c医療_月間DB_データ
            ' Despite its name, w新規 becomes True when a stored row finds its screen counterpart;
            ' rows left False are deleted.
            Dim w新規 As Boolean = False
            wItem.LoadData_Ado(wAdoObj)
            For Each w画面Item In i医療データ_リスト
                If w画面Item.更新キー = wItem.更新キー Then
                    ' Diffs the screen item against the stored row. Only changed items are logged
                    ' and queued for update, but matched items leave the insert list either way.
                    Dim manager = w画面Item.Getフィールド更新情報(wItem)
                    If Not manager Is Nothing Then
                        w画面Item.ログ設定(manager)
                        wUpdate_list.Add(w画面Item)
                    End If
                    wInsert_list.Remove(w画面Item)
                    w新規 = True
                    Exit For
                End If
            Next
            If Not w新規 Then
                wDelete_list.Add(wItem)
            End If
        Next

        If 0 < wInsert_list.Count Then

            ' Each screen item with no stored match is appended as a new record and then filled by
            ' SaveData_Ado.
            For Each wAdoObj As cAdo In New SelectAppend(_TBL名(i予定または実績), adoObj)
                For Each wItem In wInsert_list
                    wAdoObj.Append()
                    wItem.SaveData_Ado(wAdoObj)
                Next
            Next

        End If

        If 0 < wUpdate_list.Count Then

            Dim wSQL As New cSqlString
            For Each wItem In wUpdate_list
                ' Collects the quoted keys of the changed items, which wSQL.Text turns into the
                ' 更新キー selection condition below.
                wSQL.Add(wItem.更新キー, "'", ",", "")
            Next

            For Each wAdoObj As cAdo In New SelectUpdate(_TBL名(i予定または実績), wSQL.Text("更新キー", False, False), adoObj)
                For Each wItem In wUpdate_list
                    ' Each reopened record is paired with its screen item by key through a linear
                    ' search.
                    If wItem.更新キー = wAdoObj.GetString("更新キー") Then
                        wItem.SaveData_Ado(wAdoObj)
                        Exit For
                    End If

                Next
            Next

        End If

        If 0 < wDelete_list.Count Then

            Dim wSQL As New cSqlString
            For Each wItem In wDelete_list
                wSQL.Add(wItem.更新キー, "'", ",", "")
            Next

            For Each wAdoObj As cAdo In New SelectUpdate(_TBL名(i予定または実績), wSQL.Text("更新キー", False, False), adoObj)
                For Each wItem In wDelete_list
                    If wItem.更新キー = wAdoObj.GetString("更新キー") Then
                        ' Stored rows with no screen counterpart are removed with the fixed reason
                        ' 画面で削除, which is appended to their log before deletion.
                        wItem.DeleteData_Ado(wAdoObj, "画面で削除")
                        Exit For
                    End If

                Next
            Next

        End If

        Exit Sub

    End Sub

    ''' <summary> Static スケジュールリスト
    ''' </summary>
    ''' <param name="i月間DB_データ_リスト"></param>
    ''' <param name="io医療_月間スケジュール_リスト"></param>
    ''' <remarks></remarks>
    Public Shared Sub Resetフラグ_医療スケジュール(ByVal i月間DB_データ_リスト As List(Of c月間DB_データ), ByVal io医療_月間スケジュール_リスト As List(Of c医療_月間DB_データ))

        ' The output list is rebuilt from scratch, so anything already in it is discarded.
        io医療_月間スケジュール_リスト.Clear()

        For Each w月間DBデータ As c月間DB_データ In i月間DB_データ_リスト
            With w月間DBデータ

                ' Only display rows that carry medical data are taken.
                If Not ._医療_月間DB_データ Is Nothing Then
                    Dim rItem As New c医療_月間DB_データ
                    ' Each one is cloned and then marked as existing, so the output holds
                    ' independent copies.
                    rItem.Clone(._医療_月間DB_データ)
                    rItem.Is既存スケジュール = True
                    rItem.Is新規スケジュール = False
                    io医療_月間スケジュール_リスト.Add(rItem)
                End If
            End With
        Next

        Exit Sub
    End Sub

    Public ReadOnly Property is精神基本療養費() As Boolean
        Get
            ' Uses the converted enum, so the result depends on how Lib医療訪問看護 maps the stored
            ' string.
            Select Case Me._療養費区分
                Case c医療_月間DB_データ.en療養費区分.精神療養費Ⅰ,
                    c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ,
                    c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ,
                    c医療_月間DB_データ.en療養費区分.精神療養費Ⅳ,
                    c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ３人以上
                    Return True
                Case Else
                    Return False
            End Select
        End Get
    End Property

    ''' <summary>
    ''' A default parameterised property, so it can be read as instance(code). It returns True only
    ''' for the listed 30-minute-or-less psychiatric codes and the six literal codes; anything else,
    ''' including Nothing, gives False.
    ''' </summary>
    Default Public ReadOnly Property is精神30分未満(ByVal serviceCode As String) As Boolean
        Get
            Select Case serviceCode

                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看３_30分未満,
                      c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看４_30分未満,
                      c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ３_30分未満,
                      c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ４_30分未満,
                      c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看３_30分未満,
                      c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看４_30分未満,
                      c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看３_30分未満,
                      c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看４_30分未満,
                      c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ３_30分未満,
                      c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ４_30分未満,
                      c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看３_30分未満,
                      c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看４_30分未満,
                      "A321",
                      "A323",
                      "A331",
                      "A333",
                      "A341",
                      "A343"
                    Return True
                Case Else
                    Return False
            End Select
        End Get
    End Property

End Class
