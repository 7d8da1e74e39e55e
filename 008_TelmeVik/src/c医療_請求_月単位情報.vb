' Holds one user's medical billing record for one target month as public fields, read and written
' through cAdo by reflecting over those fields. LoadData_Ado keeps a snapshot of the loaded values
' so SaveData_Ado can write only when something changed, appending the differences to 処理ログ.
' Set月単位情報_再設定 walks the month's schedule records, keeps once-a-month additions on one day, sets
' the private calculated flags, and stamps 訪問看護管理療養費 as "1" or "2" per visit day.
' Reset前月からの複写による初期化する項目 adjusts a record copied from the previous month to fit the target month.
Imports System.Reflection

Public Class c医療_請求_月単位情報
#Region "プロパティ"
    Public 更新キー As String
    Public FK_メイン As String
    Public FK_利用者 As String
    Public 氏名 As String

    ''' <summary>
    ''' YYYYMM形式
    ''' </summary>
    Public 対象年月 As Integer

    Public 状態 As String
    Public 請求外フラグ As String
    Public 職務上の理由 As String
    Public 特記_01公 As Boolean
    Public 特記_02長 As Boolean
    Public 特記_04後保 As Boolean
    Public 特記_10第三 As Boolean
    Public 特記_16長２ As Boolean
    Public 特記_17上位 As Boolean
    Public 特記_18一般 As Boolean
    Public 特記_19低所 As Boolean
    Public 特記_20二割 As Boolean
    ''' <summary>
    ''' 高・半
    ''' </summary>
    Public 特記_21高半 As Boolean
    Public 特記_26区ア As Boolean
    Public 特記_27区イ As Boolean
    Public 特記_28区ウ As Boolean
    Public 特記_29区エ As Boolean
    Public 特記_30区オ As Boolean
    Public 特記_その他 As String
    Public 心身の状態 As String
    Public 主たる傷病名１ As String
    Public 主たる傷病名２ As String
    Public 主たる傷病名３ As String
    Public 主たる傷病名_別途 As String

    ''' <summary>
    ''' H26.8.11の様式に基づく項目です。
    ''' </summary>
    Public 基準告示第２の１に規定する疾病等の有無 As String
    Public 人工呼吸器使用の状態_１ As Boolean
    Public 気管カニューレ使用の状態_２ As Boolean
    Public 真皮を超える褥瘡の状態_３ As Boolean
    Public 指示期間_開始 As Date
    Public 指示期間_終了 As Date
    Public 指示期間２_開始 As Date
    Public 指示期間２_終了 As Date
    Public 特別指示１_開始 As Date
    Public 特別指示１_終了 As Date
    Public 特別指示２_開始 As Date
    Public 特別指示２_終了 As Date
    Public 特別指示３_開始 As Date
    Public 特別指示３_終了 As Date
    Public 精神指示期間_開始 As Date
    Public 精神指示期間_終了 As Date
    Public 精神指示期間２_開始 As Date
    Public 精神指示期間２_終了 As Date
    Public 精神特別指示１_開始 As Date
    Public 精神特別指示１_終了 As Date
    Public 精神特別指示２_開始 As Date
    Public 精神特別指示２_終了 As Date
    Public 精神特別指示３_開始 As Date
    Public 精神特別指示３_終了 As Date
    Public 訪問開始年月日 As Date
    Public 訪問終了年月日 As Date
    Public 訪問終了時刻 As Date
    Public 訪問終了の状況 As String
    Public 訪問終了の状況_その他 As String
    Public 死亡の状況_年月日 As Date
    Public 死亡の状況_時刻 As Date
    Public 死亡の状況_場所 As String
    Public 死亡の状況_場所_その他 As String
    Public 主治医の属する医療機関の名称 As String
    Public 主治医の氏名 As String
    Public 特別地域訪問看護加算 As String
    Public 特別地域訪問看護加算_時間 As String
    Public 体制加算_２４時間 As String
    Public 重症者管理加算 As String

    Public 在宅患者連携指導加算 As Boolean

    Public 訪問看護情報提供療養費 As Boolean
    Public 訪問看護ターミナルケア療養費 As Boolean
    Public 主治医への直近報告年月日 As Date
    Public 提供した情報の概要 As String
    Public 情報提供先の市区町村の名称 As String
    Public 特記事項 As String
    Public 特記事項１_他１ As Boolean
    Public 特記事項１_他１_所在地及び名称 As String
    Public 特記事項２_他２ As Boolean
    Public 特記事項２_他２_所在地及び名称 As String
    Public 特記事項３_従 As Boolean
    Public 特記事項４_特地 As Boolean
    Public 特記事項４_特地_利用者の住所及び片道時間 As String
    Public 特記事項５_介 As Boolean
    Public 特記事項６_支援 As Boolean
    Public 特記事項７_同一日 As Boolean
    Public 請求金額 As Integer
    Public 保険給付額 As Integer
    Public 公費請求額 As Integer
    Public 利用者負担額 As Integer
    Public 負担金額_一部負担金 As Integer
    Public 負担金額_公費分 As Integer

    Public 備考 As String
    Public 処理ログ As String

    ''' <summary>
    ''' Being a public field, this is part of MyPublicFieldList, so unlike the private flags below
    ''' it is saved, cloned and compared.
    ''' </summary>
    Public 訪問看護管理療養費をすべて２回以上で算定 As Boolean = False

    Public 機能強化型訪問看護管理療養費_区分 As String
    ''' <summary>
    ''' Starts as an empty array (UBound -1), so MyPublicFieldList fills it on first use and every
    ''' later call reuses the same array.
    ''' </summary>
    Private Shared mPublicFieldList() As FieldInfo = New FieldInfo() {}

    ''' <summary>
    ''' These private flags are not in MyPublicFieldList, so they are never saved, cloned or
    ''' compared; Set月単位情報_再設定 recomputes them from the schedule records.
    ''' </summary>
    Private mflg特別管理加算 As Boolean = False
    Private mIs24時間算定済 As Boolean
    Private mIsターミナル算定済 As Boolean
    Private mIs退院時共同算定済 As Boolean
#End Region

    Public Overrides Function ToString() As String
        Return String.Format("{0}:{1} 請求金額:{2} 保険給付額:{3} 公費請求額:{4} 利用者負担額:{5}", FK_利用者, 氏名, 請求金額, 保険給付額, 公費請求額, 利用者負担額)
    End Function
    ''' <summary>
    ''' The plan/actual choice selects one of two tables with the same layout, so the same field
    ''' list serves both.
    ''' </summary>
    Shared Function get__TBL名(ByVal 予定または実績 As en.プランまたは実績) As String
        Return CType(IIf(予定または実績 = en.プランまたは実績.実績, "T_実績管理_医療_月単位情報", "T_予定管理_医療_月単位情報"), String)
    End Function
#Region "デバッグ用"
    ReadOnly Property _aDebug() As String
        Get
            Dim rec As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
            ' A target month of 0 shows "(不明)" in place of the Japanese-era year and month.
            Return (rec.simei & " 年月：" & CStr(IIf(0 = 対象年月, "(不明)", fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(Me.対象年月), False)))) & " "

        End Get
    End Property
#End Region

#Region "データのロード・セーブ"
    ''' <summary>
    ''' GetFields with no arguments returns public fields only, so private fields and the backing
    ''' fields of the auto-properties below are left out of loading, saving, cloning and diffing.
    ''' </summary>
    Shared ReadOnly Property MyPublicFieldList() As FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = (New c医療_請求_月単位情報).GetType.GetFields
            End If
            Return mPublicFieldList
        End Get
    End Property

    ''' <summary>
    ''' Copies each public field from iOrgデータ onto this instance; the properties below are not
    ''' copied.
    ''' </summary>
    Public Sub Clone(ByVal iOrgデータ As c医療_請求_月単位情報)
        For Each fld As FieldInfo In MyPublicFieldList
            fld.SetValue(Me, fld.GetValue(iOrgデータ))
        Next
    End Sub
    ''' <summary>
    ''' Auto-properties are held in private backing fields, so these markers stay in memory and are
    ''' never written to the table.
    ''' </summary>
    Public Property Is既存スケジュール As Boolean
    Public Property Is新規スケジュール As Boolean
    Public Property Is療養費明細Update As Boolean

    Public Property _flg特別管理加算 As Boolean
        Get
            Return mflg特別管理加算
        End Get
        Set(ByVal value As Boolean)
            mflg特別管理加算 = value
        End Set
    End Property

    Public Property _Is24時間体制算定済 As Boolean
        Get
            Return mIs24時間算定済
        End Get
        Set(ByVal value As Boolean)
            mIs24時間算定済 = value
        End Set
    End Property

    Public Property _Isターミナル算定済 As Boolean
        Get
            Return mIsターミナル算定済
        End Get
        Set(ByVal value As Boolean)
            mIsターミナル算定済 = value
        End Set
    End Property

    Public Property _Is退院時共同算定済 As Boolean
        Get
            Return mIs退院時共同算定済
        End Get
        Set(ByVal value As Boolean)
            mIs退院時共同算定済 = value
        End Set
    End Property

    Public Property is訪問看護管理療養費をすべて２回以上で算定 As Boolean
        Get
            Return 訪問看護管理療養費をすべて２回以上で算定
        End Get
        Set(ByVal value As Boolean)
            訪問看護管理療養費をすべて２回以上で算定 = value
        End Set
    End Property


    ''' <summary>
    ''' Empty record, filled by LoadData_Ado (also used for the field-list probe and the snapshot).
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' For a new record: _Load直後のデータ stays Nothing, so Getフィールド更新情報 reports "【新規作成】" and the first
    ''' SaveData_Ado always writes.
    ''' </summary>
    Public Sub New(ByVal iFK_利用者 As String, ByVal i対象年月_Int As Integer)
        FK_利用者 = iFK_利用者
        対象年月 = i対象年月_Int
        Dim rec As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
        氏名 = rec.simei
    End Sub
    Private Property _Load直後のデータ As c医療_請求_月単位情報

    ''' <summary>
    ''' Call this before any edit, because the snapshot taken here is the baseline Getフィールド更新情報
    ''' compares against.
    ''' </summary>
    Public Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        adoObj.Load_1レコード(Me, MyPublicFieldList)
        Me.Is既存スケジュール = True
        Me.Is新規スケジュール = False
        _Load直後のデータ = New c医療_請求_月単位情報
        _Load直後のデータ.Clone(Me)
        Return True
    End Function
    ''' <summary>
    ''' Each public field is compared as text, with Nothing read as "". For example, 請求金額 going from
    ''' 1000 to 1200 yields "請求金額＝1000→1200". No differences give Nothing, not an empty list.
    ''' </summary>
    Public Function Getフィールド更新情報() As List(Of String)
        If _Load直後のデータ Is Nothing Then
            Return New List(Of String)(New String() {"【新規作成】"})
        End If
        Dim ls As List(Of String) = New List(Of String)
        For Each fld As FieldInfo In MyPublicFieldList
            Dim Strカレント As String = ""
            Dim str更新前 As String = ""
            If fld.GetValue(Me) IsNot Nothing Then Strカレント = fld.GetValue(Me).ToString
            If fld.GetValue(_Load直後のデータ) IsNot Nothing Then str更新前 = fld.GetValue(_Load直後のデータ).ToString
            If Strカレント <> str更新前 Then
                ls.Add(fld.Name & "＝" & str更新前 & "→" & Strカレント)
            End If
        Next
        If 0 < ls.Count Then
            Return ls
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Only false when the four instruction start dates are all null and 主治医の氏名 is empty; VB's =
    ''' treats a Nothing string as "".
    ''' </summary>
    Public ReadOnly Property _Isデータ入力あり As Boolean
        Get
            If mAdo.isNullDate(指示期間_開始) AndAlso
                mAdo.isNullDate(特別指示１_開始) AndAlso
                mAdo.isNullDate(精神指示期間_開始) AndAlso
                mAdo.isNullDate(精神特別指示１_開始) AndAlso
                "" = 主治医の氏名 Then

                Return False
            End If
            Return True
        End Get
    End Property

    Public Function SaveData_Ado(ByVal adoObj As cAdo, ByVal is強制更新あり As Boolean) As Boolean

        ' The name is refreshed from the user cache before the diff, so a changed name shows in
        ' the log and is saved.
        Dim rec As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
        氏名 = rec.simei

        ' The diff is taken before ログ設定 changes 処理ログ, so the log entry never records its own
        ' change.
        Dim lsログ As List(Of String) = Getフィールド更新情報()
        If lsログ Is Nothing AndAlso is強制更新あり Then
            lsログ = New List(Of String)
            lsログ.Add("強制保存")
        End If
        ' Nothing is written when no field changed and saving is not forced, yet the method still
        ' returns True.
        If lsログ IsNot Nothing Then
            Me.ログ設定(lsログ)
            adoObj.Save_1レコード(Me, MyPublicFieldList)
        End If

        Return True
    End Function

    Public Function DeleteData_Ado(ByVal adoObj As cAdo, ByVal 削除要因 As String) As Boolean
        ログ設定(削除要因)
        ' The reason is stored in the record's 処理ログ column before the row is deleted.
        adoObj.SetString("処理ログ", 処理ログ)
        adoObj.Delete()
        adoObj.Update()

        Return True
    End Function
#End Region

#Region "データ設定"
    ''' <summary>
    ''' Joins the entries with "/", so ["a","b"] becomes "a/b" as one log entry; a Nothing or empty
    ''' list adds nothing.
    ''' </summary>
    Public Sub ログ設定(ByVal iログ_リスト As List(Of String))
        If iログ_リスト Is Nothing OrElse 0 = iログ_リスト.Count Then
            Return
        End If

        Dim str As String = ""
        For Each sLog As String In iログ_リスト
            If "" <> str Then str &= "/"
            str &= sLog
        Next
        ログ設定(str)
    End Sub
    Public Sub ログ設定(ByVal iログデータ As String)
        ' Each entry is prefixed with today's date and time, login user and computer name, ending
        ' with ">".
        Dim str As String = fc.d日付関係.西暦YMD(fc.d日付関係.当日()) & " " & fc.d日付関係.時間HMS(fc.d日付関係.当日(), False)
        str &= "." & PropRes.LoginUser & "." & fc.nネットワーク関係.コンピュータ名() & ">"
        str &= iログデータ
        処理ログ = Right(処理ログ & ChrW(27) & str, 200)
    End Sub
#End Region

#Region "月間情報"

    ''' <summary>
    ''' 月間情報から集計"してから"設定
    ''' </summary>
    Public Sub Set月単位情報_再設定(ByVal i月間DBリスト As List(Of c医療_月間DB_データ), ByVal i予定または実績 As en.プランまたは実績, Optional ByVal iDialogData As List(Of c月間DB_データ) = Nothing, Optional ByVal iTeikyoData As c月間DB_データ = Nothing, Optional ByVal iPreDialogData As List(Of c月間DB_データ) = Nothing)
        ' A Nothing list leaves every flag as it was, while an empty list resets them and clears
        ' 機能強化型訪問看護管理療養費_区分.
        If i月間DBリスト Is Nothing Then Return

        If i月間DBリスト.Count < 1 Then
            mflg特別管理加算 = False
            _Is24時間体制算定済 = False
            _Is退院時共同算定済 = False
            _Isターミナル算定済 = False
            Me.is訪問看護管理療養費をすべて２回以上で算定 = False
            Me.機能強化型訪問看護管理療養費_区分 = ""
            Return
        End If

        ' Trims the once-a-month additions to a single day before the flags below are read from
        ' the same records.
        Me.set月単位加算の値を月初日のスケジュールだけに(i月間DBリスト, iDialogData, iTeikyoData)

        Dim is加算発生済 As Boolean = False
        Dim 加算日付 As Date
        Dim 該当月の日数 As Integer = 0
        Dim 精神月間訪問回数 As Integer = 0
        Dim 前回最終週 As Date
        Dim 前回精神Ⅱ月跨ぎサービス As New List(Of c医療_月間DB_データ)
        is加算発生済 = False
        Dim base看護管理療養費_訪問回数 As Integer
        Dim is訪問可能 As Boolean = True
        該当月の日数 = fc.d日付関係.当月の日数(i月間DBリスト(0).サービス開始日時)
        mflg特別管理加算 = False
        _Is24時間体制算定済 = False
        _Is退院時共同算定済 = False
        _Isターミナル算定済 = False

        For Each rec As c医療_月間DB_データ In i月間DBリスト
            With rec
                ' A record is visitable if it is 療養費Ⅰ/Ⅱ by a "正", "理" or "准" worker, or if it is
                ' any 精神療養費; otherwise it is not.
                If (c医療_月間DB_データ.en療養費区分.療養費Ⅰ = rec._療養費区分 OrElse c医療_月間DB_データ.en療養費区分.療養費Ⅱ = rec._療養費区分) AndAlso
                        ("正" = rec.資格者区分 OrElse "理" = rec.資格者区分 OrElse "准" = rec.資格者区分) Then
                    is訪問可能 = True
                Else
                    Select Case rec._療養費区分
                        Case c医療_月間DB_データ.en療養費区分.精神療養費Ⅰ, c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ, c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ
                            is訪問可能 = True
                        Case Else
                            is訪問可能 = False
                    End Select
                End If

                ' 精神療養費Ⅱ is allowed three times per week. The count restarts whenever a record
                ' falls in a new week.
                If c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ = rec._療養費区分 Then
                    '精神Ⅱ訪問回数
                    If System.DateTime.MinValue = 前回最終週 OrElse
                            前回最終週 <> fc.d日付関係.週初日(rec.サービス開始日時) Then
                        前回最終週 = fc.d日付関係.週初日(rec.サービス開始日時)
                        精神月間訪問回数 = 0

                        ' If that week began in the previous month, the 精神療養費Ⅱ records of that
                        ' week are counted first. For example, two such records last month make
                        ' this month's first one the third, and the next one is not visitable.
                        If fc.d日付関係.西暦YM_Int(前回最終週) <> fc.d日付関係.西暦YM_Int(rec.サービス開始日時) Then
                            '月跨ぎサービスも集計対象 看護管理療養費Ⅱをカウント
                            前回精神Ⅱ月跨ぎサービス = rec.f_Get医療_前月最終週データ(rec, i予定または実績)
                            For Each 対象rec As c医療_月間DB_データ In 前回精神Ⅱ月跨ぎサービス
                                If c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ = 対象rec._療養費区分 Then
                                    精神月間訪問回数 += 1
                                End If
                            Next
                        End If

                    End If
                    If 3 > 精神月間訪問回数 Then
                        '実施時間なし　訪問ok
                        精神月間訪問回数 += 1
                    Else
                        is訪問可能 = False
                    End If
                End If

                ' 特別管理加算 counts when its 区分 is non-zero or its code is above 1, while 退院時共同指導加算
                ' below needs only a value above 0.
                If 0 <> rec._特別管理加算_区分 OrElse 1 < fc.ToInt(rec.特別管理加算, False) Then
                    mflg特別管理加算 = True
                End If
                If 1 < fc.ToInt(.体制加算_２４時間, False) Then
                    _Is24時間体制算定済 = True
                End If
                If c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 = rec._療養費区分 Then
                    _Isターミナル算定済 = True
                End If
                If 0 < fc.ToInt(.退院時共同指導加算, False) Then
                    _Is退院時共同算定済 = True
                End If

                ' Every record is cleared first, so only the first record of each date can carry a
                ' code; records on the same day must be adjacent in the list for this to work.
                rec.訪問看護管理療養費 = ""
                If 加算日付.Date <> .サービス開始日時.Date Then
                    加算日付 = .サービス開始日時
                    ' The day counter advances even for non-visitable days. For example, a
                    ' non-visitable first day followed by a visitable second day gives that second
                    ' day "2", and no record gets "1".
                    base看護管理療養費_訪問回数 += 1
                    If is訪問可能 Then
                        Select Case base看護管理療養費_訪問回数
                            Case 1
                                ' With this flag set, the first visit day is also coded "2".
                                If is訪問看護管理療養費をすべて２回以上で算定 Then
                                    rec.訪問看護管理療養費 = "2"
                                Else
                                    rec.訪問看護管理療養費 = "1"
                                End If
                            Case 2 To 該当月の日数
                                rec.訪問看護管理療養費 = "2"
                            ' A count beyond the month's day count gets no code.
                            Case Else

                        End Select
                    End If

                End If
            End With
        Next

    End Sub

    ''' <summary>
    ''' 2014.4 仕様変更に伴い、月単位情報の情報を全て理想の状態にした後で、この処理を通す事になった。
    ''' </summary>
    Private Sub set月単位加算の値を月初日のスケジュールだけに(ByRef i月間DBリスト As List(Of c医療_月間DB_データ), ByVal iDialogData As List(Of c月間DB_データ), ByVal iTeikyoData As c月間DB_データ)
        ' Without dialog or provision data there is nothing to trim, so new schedules are left as
        ' built.
        If iDialogData Is Nothing AndAlso iTeikyoData Is Nothing Then
            '新規スケジュールには不要
            Return
        End If
        If iDialogData Is Nothing Then iDialogData = New List(Of c月間DB_データ)
        ' The provision record is appended to the caller's own list when one was passed.
        If iTeikyoData IsNot Nothing Then iDialogData.Add(iTeikyoData)
        Dim is24時間 As Boolean = False
        Dim is特別管理加算 As Boolean = False
        Dim is退院時指導 As Boolean = False
        Dim is特別管理指導加算 As Boolean = False
        Dim is在宅患者連携指導加算 As Boolean = False
        Dim is退院支援指導加算 As Boolean = False
        Dim is在宅患者緊急時カンファレンス加算 As Boolean = False
        Dim cnt緊急カンファ算定数 As Integer = 0
        ' One day holds for all of these additions: the date of the first dialog record, in list
        ' order, carrying any of them.
        Dim ten初回加算日 As Integer = 0
        Dim ten一回目緊急カンファ算定日 As Integer = 0
        Dim ten二回目緊急カンファ算定日 As Integer = 0

        Dim is精神科重症患者早期集中支援管理連携加算 As Boolean = False

        For Each Data As c月間DB_データ In iDialogData
            If Data._医療_月間DB_データ Is Nothing Then Continue For
            With Data._医療_月間DB_データ
                If 0 < fc.ToInt(.体制加算_２４時間, False) Then
                    is24時間 = True
                    If 0 = ten初回加算日 Then
                        ten初回加算日 = fc.d日付関係.西暦D_Int(Data.サービス開始日時)
                    End If
                End If
                If 0 < fc.ToInt(.特別管理加算, False) Then
                    is特別管理加算 = True
                    If 0 = ten初回加算日 Then
                        ten初回加算日 = fc.d日付関係.西暦D_Int(Data.サービス開始日時)
                    End If
                End If
                If 0 < fc.ToInt(.退院時共同指導加算, False) Then
                    is退院時指導 = True
                    If 0 = ten初回加算日 Then
                        ten初回加算日 = fc.d日付関係.西暦D_Int(Data.サービス開始日時)
                    End If
                End If
                If .特別管理指導加算 Then
                    is特別管理指導加算 = True
                    If 0 = ten初回加算日 Then
                        ten初回加算日 = fc.d日付関係.西暦D_Int(Data.サービス開始日時)
                    End If
                End If
                If .在宅患者連携指導加算 Then
                    is在宅患者連携指導加算 = True
                    If 0 = ten初回加算日 Then
                        ten初回加算日 = fc.d日付関係.西暦D_Int(Data.サービス開始日時)
                    End If
                End If
                If .退院支援指導加算 Then
                    is退院支援指導加算 = True
                    If 0 = ten初回加算日 Then
                        ten初回加算日 = fc.d日付関係.西暦D_Int(Data.サービス開始日時)
                    End If
                End If
                ' The emergency conference keeps up to two dates, taken from the first two flagged
                ' dialog records.
                If .在宅患者緊急時カンファレンス加算 Then
                    is在宅患者緊急時カンファレンス加算 = True
                    If 0 = ten一回目緊急カンファ算定日 Then
                        ten一回目緊急カンファ算定日 = fc.d日付関係.西暦D_Int(Data.サービス開始日時)
                    ElseIf 0 = ten二回目緊急カンファ算定日 Then
                        ten二回目緊急カンファ算定日 = fc.d日付関係.西暦D_Int(Data.サービス開始日時)
                    End If
                End If
                If .精神科重症患者早期集中支援管理連携加算 Then
                    is精神科重症患者早期集中支援管理連携加算 = True
                    If 0 = ten初回加算日 Then
                        ten初回加算日 = fc.d日付関係.西暦D_Int(Data.サービス開始日時)
                    End If
                End If
            End With
        Next

        ' When only one date was found, the first flagged schedule record on a different date
        ' becomes the second.
        If is在宅患者緊急時カンファレンス加算 AndAlso 0 = ten二回目緊急カンファ算定日 Then
            '月をまたいでの2回目の算定のチェック
            For Each rec As c医療_月間DB_データ In i月間DBリスト
                If rec.在宅患者緊急時カンファレンス加算 Then
                    If ten一回目緊急カンファ算定日 <> fc.d日付関係.西暦D_Int(rec.サービス開始日時) Then
                        ten二回目緊急カンファ算定日 = fc.d日付関係.西暦D_Int(rec.サービス開始日時)
                        Exit For
                    End If
                End If
            Next
        End If

        ' Records outside that first day lose only the additions flagged somewhere in the dialog
        ' data. For example, with 24時間 flagged only on day 3, every other day's 体制加算_２４時間 is
        ' blanked, and additions flagged nowhere are left untouched.
        For Each rec As c医療_月間DB_データ In i月間DBリスト
            With rec
                If ten初回加算日 <> fc.d日付関係.西暦D_Int(rec.サービス開始日時) Then
                    If is24時間 Then
                        .体制加算_２４時間 = ""
                    End If
                    If is特別管理加算 Then
                        .特別管理加算 = ""
                    End If
                    If is退院時指導 Then
                        .退院時共同指導加算 = ""
                    End If
                    If is特別管理指導加算 Then
                        .特別管理指導加算 = False
                    End If
                    If is在宅患者連携指導加算 Then
                        .在宅患者連携指導加算 = False
                    End If
                    If is退院支援指導加算 Then
                        .退院支援指導加算 = False
                    End If
                    If is精神科重症患者早期集中支援管理連携加算 Then
                        .精神科重症患者早期集中支援管理連携加算 = False
                    End If
                End If

                ' The emergency conference stays only on its one or two recorded dates.
                If ten一回目緊急カンファ算定日 <> fc.d日付関係.西暦D_Int(rec.サービス開始日時) AndAlso
                        ten二回目緊急カンファ算定日 <> fc.d日付関係.西暦D_Int(rec.サービス開始日時) Then
                    If is在宅患者緊急時カンファレンス加算 Then
                        .在宅患者緊急時カンファレンス加算 = False
                    End If
                End If

            End With

        Next


    End Sub

    ''' <summary>
    ''' 前月から複写する場合
    ''' 実績・予定のみ変更して複写時、必要な項目のみカバーする
    ''' </summary>
    Public Sub Reset前月からの複写による初期化する項目(ByVal i対象年月 As Integer, ByVal i予定または実績 As en.プランまたは実績)
        ' Assigning Nothing to a Date gives Date.MinValue, the null date here.
        Me.特別指示３_開始 = Nothing
        Me.特別指示３_終了 = Nothing
        Me.精神特別指示３_開始 = Nothing
        Me.精神特別指示３_終了 = Nothing

        '指示期間REset
        Dim reset指示 As New c医療_指示期間Reset
        ' The instruction periods are reset against the whole target month, from its first day to
        ' the last moment of its final day.
        Dim base月間日付FROM As Date = fc.d日付関係.西暦YM_Int2Date月初(i対象年月)
        Dim base月間日付TO As Date = fc.d日付関係.月末_最終時間(base月間日付FROM)


        reset指示 _
            .reset指示期間(base月間日付FROM, base月間日付TO, 指示期間_開始, 指示期間_終了, 指示期間２_開始, 指示期間２_終了, _
            特別指示１_開始, 特別指示１_終了 _
            , 特別指示２_開始, 特別指示２_終了)

        reset指示 _
            .reset指示期間(base月間日付FROM, base月間日付TO, 精神指示期間_開始, 精神指示期間_終了, 精神指示期間２_開始, 精神指示期間２_終了, _
            精神特別指示１_開始, 精神特別指示１_終了 _
            , 精神特別指示２_開始, 精神特別指示２_終了)


        '主治医への直近報告年月
        Dim 第一日指定 As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(i対象年月))
        Dim 前月末の年月日 As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.月末(Me.主治医への直近報告年月日))
        ' A null date stays null. A date on the last day of its month moves to the target month's
        ' last day. Otherwise the same day is kept where the target month has it. For example, the
        ' 30th copied into a 29-day February becomes the 29th.
        If mAdo.isNullDate(Me.主治医への直近報告年月日) Then
        ElseIf 前月末の年月日 = fc.d日付関係.日付D_Int(Me.主治医への直近報告年月日) Then
            Me.主治医への直近報告年月日 = fc.d日付関係.西暦YM_Int2Date月末(i対象年月)
        ElseIf fc.d日付関係.日付D_Int(Me.主治医への直近報告年月日) <= 第一日指定 Then
            '同じ日を維持
            Me.主治医への直近報告年月日 = fc.d日付関係.西暦YM_Int2Date日指定(i対象年月, fc.d日付関係.日付D_Int(Me.主治医への直近報告年月日))
        Else
            '月末にする
            Me.主治医への直近報告年月日 = fc.d日付関係.西暦YM_Int2Date月末(i対象年月)
        End If

        ' Integer.MinValue marks an unset amount and is turned into 0 for the copy.
        If 負担金額_一部負担金 = Integer.MinValue Then
            負担金額_一部負担金 = 0
        End If
        If 負担金額_公費分 = Integer.MinValue Then
            負担金額_公費分 = 0
        End If

        Dim jigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(13))
        ' A 特別地域 setting of 1 or lower on the user's own facility clears the 特記事項４ flag and its
        ' text.
        If 1 >= fc.ToInt(jigyosyo.詳細_訪問看護_医療_特別地域, False) Then
            Me.特記事項４_特地 = False
            Me.特記事項４_特地_利用者の住所及び片道時間 = ""
        End If
        ' From 201404 on, the facility's current 区分 replaces the copied one; earlier months keep
        ' the copied value.
        If 201404 <= i対象年月 Then
            Me.機能強化型訪問看護管理療養費_区分 = jigyosyo.詳細_訪問看護_医療_機能強化型_区分
        End If
        Me.is訪問看護管理療養費をすべて２回以上で算定 = False


        ' The "1.有" to "1.別表7" conversion runs only when copying into 201404 exactly.
        If 201404 = i対象年月 Then
            convert疾病等の有無_有To別表7()
        End If


        処理ログ = ""
        ログ設定(String.Format("前月の{0}より複写", CType(IIf(i予定または実績 = en.プランまたは実績.実績, "実績", "予定"), String)))
    End Sub

    ''' <summary>
    ''' おそらく一度しか使わないメソッド
    ''' </summary>
    Public Sub convert疾病等の有無_有To別表7()
        If Me.基準告示第２の１に規定する疾病等の有無 = "1.有" Then
            Me.基準告示第２の１に規定する疾病等の有無 = "1.別表7"
        End If
    End Sub

    ''' <summary>
    ''' The medical and psychiatric display periods are each picked by get表示用指示期間, and the one with
    ''' the later start wins, with a tie going to the psychiatric one. Only the first special
    ''' instruction is considered.
    ''' </summary>
    Public Function make最新の指示期間_スケジュール画面表示用() As String
        Dim dispObj_医療 As c医療_請求_月単位情報.指示期間 = get表示用指示期間(New c医療_請求_月単位情報.指示期間(False, 指示期間_開始, 指示期間_終了), New c医療_請求_月単位情報.指示期間(False, 指示期間２_開始, 指示期間２_終了), New c医療_請求_月単位情報.指示期間(True, 特別指示１_開始, 特別指示１_終了))
        Dim dispObj_精神 As c医療_請求_月単位情報.指示期間 = get表示用指示期間(New c医療_請求_月単位情報.指示期間(False, 精神指示期間_開始, 精神指示期間_終了), New c医療_請求_月単位情報.指示期間(False, 精神指示期間２_開始, 精神指示期間２_終了), New c医療_請求_月単位情報.指示期間(True, 精神特別指示１_開始, 精神特別指示１_終了))
        If dispObj_医療.開始日 > dispObj_精神.開始日 Then
            Return dispObj_医療.ToString
        End If
        Return dispObj_精神.ToString
    End Function

    Private Function get表示用指示期間(ByVal arg指示期間 As c医療_請求_月単位情報.指示期間, ByVal arg指示期間２ As c医療_請求_月単位情報.指示期間, ByVal arg特別指示 As c医療_請求_月単位情報.指示期間) As c医療_請求_月単位情報.指示期間
        Dim wk指示期間 As New c医療_請求_月単位情報.指示期間

        Dim base開始日 As DateTime = arg指示期間.開始日
        Dim base終了日 As DateTime = arg指示期間.終了日
        ' A special instruction takes precedence whenever it has a start date, even over a filled
        ' regular period, and it is also used when the regular start is null.
        If mAdo.isNullDate(base開始日) OrElse Not mAdo.isNullDate(arg特別指示.開始日) Then
            base開始日 = arg特別指示.開始日
            base終了日 = arg特別指示.終了日
            wk指示期間.Is特別指示 = True
        Else
            ' Otherwise the second period replaces the first only when it starts later. For
            ' example, 4/1 and 5/20 show the 5/20 period.
            If (Not mAdo.isNullDate(base開始日)) AndAlso (base開始日 < arg指示期間２.開始日) Then
                base開始日 = arg指示期間２.開始日
                base終了日 = arg指示期間２.終了日
            End If
        End If
        wk指示期間.開始日 = base開始日
        wk指示期間.終了日 = base終了日

        Return wk指示期間
    End Function

#End Region
#Region "Debug"
    Private Sub test_指示期間Sort()
        Dim testData As New List(Of c医療_請求_月単位情報.指示期間)
        testData.Add(New c医療_請求_月単位情報.指示期間(False, New Date(2014, 4, 1), New Date(2014, 4, 15)))
        testData.Add(New c医療_請求_月単位情報.指示期間(False, New Date(2014, 5, 20), New Date(2014, 5, 30)))
        testData.Add(New c医療_請求_月単位情報.指示期間(True, New Date(2014, 4, 10), New Date(2014, 4, 14)))
        testData.Add(New c医療_請求_月単位情報.指示期間(True, Date.MinValue, Date.MinValue))
        ' Ascending sort by start date and then Reverse puts the latest period first and the
        ' MinValue entry last.
        testData.Sort()
        testData.Reverse()

    End Sub
#End Region

    ''' <summary>
    ''' Comparison uses only 開始日, so the special flag and the end date do not affect sort order.
    ''' </summary>
    Private Class 指示期間
        Implements IComparable

        Public Is特別指示 As Boolean = False
        Public 開始日 As Date
        Public 終了日 As Date
        Public Sub New()
        End Sub
        Public Sub New(ByVal Is特別指示 As Boolean, ByVal 開始日 As DateTime, ByVal 終了日 As DateTime)
            Me.Is特別指示 = Is特別指示
            Me.開始日 = 開始日
            Me.終了日 = 終了日
        End Sub
        Public Overrides Function ToString() As String
            ' A null start clears Is特別指示 on the instance itself, so the "(特)" prefix is dropped
            ' and stays dropped after this call.
            If mAdo.isNullDate(Me.開始日) Then
                Me.Is特別指示 = False
            End If
            Return String.Format("{0}{1} ～ {2}", CType(IIf(Me.Is特別指示, "(特)", ""), String), fc.d日付関係.__和暦MD_MyDate内部用(Me.開始日, "", False), fc.d日付関係.__和暦MD_MyDate内部用(Me.終了日, "", False))
        End Function

        Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
            Return Me.開始日.CompareTo(CType(obj, 指示期間).開始日)
        End Function
    End Class
End Class
