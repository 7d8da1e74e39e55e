' Holds one user's monthly receivable-and-payment record for table T_請求管理_売掛入金管理 and works out its
' amounts per payment method. The stored 支払い方法 text picks one of four field groups: 自動引落し, 口座振込み,
' 現金集金 and その他. The per-method 当月請求金額, 次月繰越し分 and 当月時点_未収分累計 properties return 0 unless their
' method is active, so the _p支払い方法_ dispatchers and Set methods read or write only the active
' group. This month's bill is the group's carry-in plus the insured, uninsured and adjustment
' amounts, and the carry-out, this-month-only unpaid and cumulative unpaid figures are built on
' that bill. Several setters and Set methods raise Is更新あり only when a stored value really changes,
' and status, log and transfer-result enums are kept as "number.name" text.
Imports System.Reflection
Partial Public Class cV4_データ_売掛入金
    Inherits cデータ_基本

    Public FK_利用者 As String

    ''' <summary>
    ''' Declared Shadows, not Overrides, so this text is produced only when the call is made through
    ''' a cV4_データ_売掛入金 reference. A base-typed reference still reaches the inherited ToString.
    ''' </summary>
    Public Shadows Function ToString() As String
        Dim mTmp As String = ""
        ' The month is normalised to the first day of 対象年月 before it is formatted as a
        ' Japanese-era year and month.
        mTmp = 氏名 & " " & fc.d日付関係.和暦YM(fc.d日付関係.月初(対象年月), False) & "分"
        ' Shows the update flag and the new flag as single letters, with a space for each flag
        ' that is false. For example, a record that was changed but was not newly created gives "
        ' 【U・ 】".
        mTmp &= " 【" & CStr(IIf(Is更新あり, "U", " ")) & "・" & CStr(IIf(Is新規作成, "N", " ")) & "】"
        mTmp &= " 区分：" & 支払い方法 & " 請求金額：" & _p当月_請求金額 & "円 状態：" & _p状態.ToString & " 振替結果：" & _p自動引落し_振替結果
        Return mTmp
    End Function

    Public Overrides Function GetDataClassType() As System.Type
        ' Returns the runtime type, so an instance of a derived class reports its own type rather
        ' than this one.
        Return Me.GetType
    End Function
    Public ReadOnly Property _aDebug情報() As String
        Get
            ' Gives the same text as ToString, but without the U/N flag block.
            Return 氏名 & " " & fc.d日付関係.和暦YM(fc.d日付関係.月初(対象年月), False) & "分 区分：" & 支払い方法 & " 請求金額：" & _p当月_請求金額 & "円 状態：" & _p状態.ToString & " 振替結果：" & _p自動引落し_振替結果
        End Get
    End Property
    Public ReadOnly Property _a更新キー() As String
        Get
            Return 更新キー
        End Get
    End Property

    Public Shared ReadOnly Property _TBL名() As String
        Get
            ' Shared, so callers can get the table name without having an instance.
            Return "T_請求管理_売掛入金管理"
        End Get
    End Property


    Public Property _p氏名フリガナ As String

    Public ReadOnly Property _p支払い方法() As en支払い方法
        Get
            ' Empty text maps to 無指定, and any text that is not one of the three known labels falls
            ' to その他. Every dispatcher below follows this mapping, so a misspelled method label is
            ' treated as その他.
            Select Case 支払い方法
                Case "" : Return en支払い方法.無指定
                Case "現金集金" : Return en支払い方法.現金集金
                Case "指定口座振込" : Return en支払い方法.指定口座振込
                Case "口座自動引落" : Return en支払い方法.口座自動引落
                Case Else : Return en支払い方法.その他
            End Select
        End Get
    End Property

    ''' <summary>
    ''' 振替依頼情報作成時のフラグであり、
    ''' 口座自動引落での前月等のデータが消し込みファイルから作成できない場合でも、引き落としを行う場合のフラグ
    ''' </summary>
    Public Property _p引落し必須項目チェックなし As Boolean

    ''' <summary>
    ''' Stored as "number.name". For example, 振替依頼情報出力済み (2) is saved as
    ''' "2.振替依頼情報出力済み". Unlike _p自動引落し_振替結果, this setter never sets Is更新あり.
    ''' </summary>
    Public Property _p状態() As en状態
        Get
            ' An empty stored status reads as 不明 without being parsed.
            If 状態 = "" Then Return en状態.不明
            ' The number before the dot in the stored "number.name" text is turned back into the
            ' enum through fc.ToInt.
            Return fc.ToInt(状態, True)
        End Get
        Set(ByVal value As en状態)
            状態 = CInt(value) & "." & value.ToString
        End Set
    End Property

    ''' <summary>
    ''' Turns the status into a short label and a colour for the screen and for printing. Both
    ''' values are returned through the ByRef parameters, and the colour is black unless a settled
    ''' case below turns it blue.
    ''' </summary>
    Public Sub Get状態_画面と印刷用_表示色も含む(ByRef o状態 As String, ByRef o表示色 As System.Drawing.Color)
        Dim mTmpStr状態 As String = _p状態.ToString
        Dim mTmp表示色 As System.Drawing.Color = System.Drawing.Color.Black
        ' The labels are chosen by comparing enum names as text. Any status not matched in this
        ' chain keeps its enum name as the label and stays black.
        If mTmpStr状態 = en状態.利用者請求書から作成済み.ToString Then
            mTmpStr状態 = " ---"
        ElseIf mTmpStr状態 = en状態.振替依頼情報消し込み済み.ToString Then
            mTmpStr状態 = "消込済"
            ' A cleared record turns blue only when the amount collected plus the carry-out equals
            ' the total bill. For example, a total of 10000 with 7000 collected and 3000 carried
            ' out turns blue.
            If _p支払い方法_回収済み金額 + _p支払い方法_次月繰越分 = 合計_当月請求金額 Then
                mTmp表示色 = System.Drawing.Color.Blue
            End If
        ElseIf mTmpStr状態 = en状態.振替依頼情報出力済み.ToString Then
            mTmpStr状態 = "振替中"
        ElseIf mTmpStr状態 = en状態.振替依頼情報消し込み済みから出力済みへ変更.ToString Then
            mTmpStr状態 = "再振替"
        ElseIf mTmpStr状態 = en状態.売掛入金管理画面で変更.ToString Then
            mTmpStr状態 = "変更有"
            ' This reads the raw stored carry-out field of the active method, not the computed
            ' property. For 無指定 it stays 0.
            Dim mTmpValue振替済につき繰り越わない = 0
            If Me._p支払い方法 = en支払い方法.現金集金 Then
                mTmpValue振替済につき繰り越わない = 現金集金_次月繰越し分
            ElseIf Me._p支払い方法 = en支払い方法.指定口座振込 Then
                mTmpValue振替済につき繰り越わない = 口座振込み_次月繰越し分
            ElseIf Me._p支払い方法 = en支払い方法.その他 Then
                mTmpValue振替済につき繰り越わない = その他_次月繰越し分
            ElseIf Me._p支払い方法 = en支払い方法.口座自動引落 Then
                mTmpValue振替済につき繰り越わない = 自動引落し_次月繰越し分
            End If
            ' When the amount collected plus the stored carry-out covers the total bill exactly,
            ' the "変更有" label is replaced by "処理済" and the colour turns blue.
            If _p支払い方法_回収済み金額 + mTmpValue振替済につき繰り越わない = 合計_当月請求金額 Then
                mTmpStr状態 = "処理済"
                mTmp表示色 = System.Drawing.Color.Blue
            End If
        End If
        o状態 = mTmpStr状態
        o表示色 = mTmp表示色
    End Sub

    Public 当月調整金額1 As Integer
    Public 当月調整金額1コメント As String
    Public 当月調整金額1設定_年月日 As DateTime
    Public 請求年月日 As DateTime
    Public 請求データ作成_年月日 As DateTime
    Public 更新抑止フラグ As Boolean
    Public 処理ログ As String

    ''' <summary>
    ''' Uses the same "number.name" storage as _p状態. An empty log reads as エラーなし, and unlike the
    ''' status, it is parsed with fc.ToInt(..., False).
    ''' </summary>
    Public Property _p処理ログ() As en売掛入金処理ログ
        Get
            If 処理ログ = "" Then Return en売掛入金処理ログ.エラーなし
            Return fc.ToInt(処理ログ, False)
        End Get
        Set(ByVal value As en売掛入金処理ログ)
            処理ログ = CInt(value) & "." & value.ToString
        End Set
    End Property

    Public 備考 As String

    ''' <summary>
    ''' Declared as a plain number here, with no date type.
    ''' </summary>
    Public 振替日 As Integer

    Public 自動引落し_前月繰越し分 As Integer
    Public 自動引落し_当月請求金額 As Integer
    Public 自動引落し_回収済み金額 As Integer
    Public 自動引落し_回収日 As DateTime
    Public 自動引落し_振替結果 As String
    Public 自動引落し_次月繰越し分 As Integer
    Public 自動引落し_翌月へ繰越しフラグ As Boolean
    Public 自動引落し_強制消込みフラグ As Boolean
    Public 自動引落し_消込みText引落し金額 As Integer
    Public 現金集金_前月繰越し分 As Integer
    Public 現金集金_当月請求金額 As Integer
    Public 現金集金_回収済み金額 As Integer
    Public 現金集金_回収日 As DateTime
    Public 現金集金_未回収フラグ As Boolean
    Public 現金集金_次月繰越し分 As Integer
    Public 現金集金_翌月へ繰越しフラグ As Boolean
    Public 口座振込み_前月繰越し分 As Integer
    Public 口座振込み_当月請求金額 As Integer
    Public 口座振込み_回収済み金額 As Integer
    Public 口座振込み_回収日 As DateTime
    Public 口座振込み_未回収フラグ As Boolean
    Public 口座振込み_次月繰越し分 As Integer
    Public 口座振込み_翌月へ繰越しフラグ As Boolean
    Public その他_前月繰越し分 As Integer
    Public その他_当月請求金額 As Integer
    Public その他_回収済み金額 As Integer
    Public その他_回収日 As DateTime
    Public その他_未回収フラグ As Boolean
    Public その他_次月繰越し分 As Integer
    Public その他_翌月へ繰越しフラグ As Boolean

    ''' <summary>
    ''' For each payment method there is a pair of amounts, one 予定 and one 実績, and each one is
    ''' wrapped by the private _p property of the same name below.
    ''' </summary>
    Private m印刷集計用_現金集金_回収済み金額_予定 As Integer
    Private m印刷集計用_現金集金_回収済み金額_実績 As Integer
    Private m印刷集計用_口座振込_回収済み金額_予定 As Integer
    Private m印刷集計用_口座振込_回収済み金額_実績 As Integer
    Private m印刷集計用_自動引落_回収済み金額_予定 As Integer
    Private m印刷集計用_自動引落_回収済み金額_実績 As Integer
    Private m印刷集計用_その他_回収済み金額_予定 As Integer
    Private m印刷集計用_その他_回収済み金額_実績 As Integer
    Private m印刷集計用_無指定_回収済み金額_予定 As Integer
    Private m印刷集計用_無指定_回収済み金額_実績 As Integer

    Private m合計_当月請求金額_印刷用_保険分_保険外分_調整金額 As Integer

    Private Property _p印刷集計用_現金集金_回収済み金額_予定() As Integer
        Get
            Return m印刷集計用_現金集金_回収済み金額_予定
        End Get
        Set(ByVal value As Integer)
            m印刷集計用_現金集金_回収済み金額_予定 = value
        End Set
    End Property
    Private Property _p印刷集計用_現金集金_回収済み金額_実績() As Integer
        Get
            Return m印刷集計用_現金集金_回収済み金額_実績
        End Get
        Set(ByVal value As Integer)
            m印刷集計用_現金集金_回収済み金額_実績 = value
        End Set
    End Property
    Private Property _p印刷集計用_口座振込_回収済み金額_予定() As Integer
        Get
            Return m印刷集計用_口座振込_回収済み金額_予定
        End Get
        Set(ByVal value As Integer)
            m印刷集計用_口座振込_回収済み金額_予定 = value
        End Set
    End Property
    Private Property _p印刷集計用_口座振込_回収済み金額_実績() As Integer
        Get
            Return m印刷集計用_口座振込_回収済み金額_実績
        End Get
        Set(ByVal value As Integer)
            m印刷集計用_口座振込_回収済み金額_実績 = value
        End Set
    End Property
    Private Property _p印刷集計用_自動引落_回収済み金額_予定() As Integer
        Get
            Return m印刷集計用_自動引落_回収済み金額_予定
        End Get
        Set(ByVal value As Integer)
            m印刷集計用_自動引落_回収済み金額_予定 = value
        End Set
    End Property
    Private Property _p印刷集計用_自動引落_回収済み金額_実績() As Integer
        Get
            Return m印刷集計用_自動引落_回収済み金額_実績
        End Get
        Set(ByVal value As Integer)
            m印刷集計用_自動引落_回収済み金額_実績 = value
        End Set
    End Property
    Private Property _p印刷集計用_その他_回収済み金額_予定() As Integer
        Get
            Return m印刷集計用_その他_回収済み金額_予定
        End Get
        Set(ByVal value As Integer)
            m印刷集計用_その他_回収済み金額_予定 = value
        End Set
    End Property
    Private Property _p印刷集計用_その他_回収済み金額_実績() As Integer
        Get
            Return m印刷集計用_その他_回収済み金額_実績
        End Get
        Set(ByVal value As Integer)
            m印刷集計用_その他_回収済み金額_実績 = value
        End Set
    End Property
    Private Property _p印刷集計用_無指定_回収済み金額_予定() As Integer
        Get
            Return m印刷集計用_無指定_回収済み金額_予定
        End Get
        Set(ByVal value As Integer)
            m印刷集計用_無指定_回収済み金額_予定 = value
        End Set
    End Property
    Private Property _p印刷集計用_無指定_回収済み金額_実績() As Integer
        Get
            Return m印刷集計用_無指定_回収済み金額_実績
        End Get
        Set(ByVal value As Integer)
            m印刷集計用_無指定_回収済み金額_実績 = value
        End Set
    End Property
    Private Property _p合計_当月請求金額_印刷用_保険分_保険外分_調整金額() As Integer
        Get
            Return m合計_当月請求金額_印刷用_保険分_保険外分_調整金額
        End Get
        Set(ByVal value As Integer)
            m合計_当月請求金額_印刷用_保険分_保険外分_調整金額 = value
        End Set
    End Property

    ''' <summary>
    ''' Private auto-property. Set当月時点_未収分累計 adds it to this month's unpaid amount.
    ''' </summary>
    Private Property _p前月時点_未収分累計() As Integer

    Private m顧客番号 As String
    Private m消込み後の銀行コード As String
    Private m消込み後の銀行名カナ As String
    Private m消込み後の支店コード As String
    Private m消込み後の支店名カナ As String
    Private m消込み後の預金科目 As String
    Private m消込み後の口座番号 As String

    Public ReadOnly Property _p当月利用分_保険内と保険外合算分() As Integer
        Get
            ' Insured plus uninsured usage for the month, with each part passed through
            ' mAdo.Null2Int.
            Dim mValue As Integer = mAdo.Null2Int(当月請求金額_保険内) + mAdo.Null2Int(当月請求金額_保険外)
            Return mValue
        End Get
    End Property

    Private ReadOnly Property _p当月請求金額_共通部分() As Integer
        Get
            ' The part of the bill that every payment method shares is this month's usage plus
            ' adjustment 1. Each method adds its own carry-in to it. For example, 8000 + 2000 +
            ' (-500) gives 9500.
            Dim mValue As Integer = _p当月利用分_保険内と保険外合算分 + mAdo.Null2Int(当月調整金額1)
            Return mValue
        End Get
    End Property

    Public ReadOnly Property _p当月_請求金額() As Integer
        Get
            ' Returns the computed bill for the active method. For 無指定 it returns the stored total
            ' instead, because no method group applies.
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落 : Return _p自動引落し_当月請求金額
                Case en支払い方法.指定口座振込 : Return _p口座振込み_当月請求金額
                Case en支払い方法.現金集金 : Return _p現金集金_当月請求金額
                Case en支払い方法.無指定 : Return 合計_当月請求金額
                Case Else : Return _pその他_当月請求金額
            End Select
        End Get
    End Property

    Public ReadOnly Property _p当月_回収済み金額() As Integer
        Get
            ' 無指定 has no Return, so it falls out of the Select together with その他 and returns the
            ' その他 collected amount.
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落 : Return _p自動引落し_回収済み金額
                Case en支払い方法.指定口座振込 : Return _p口座振込み_回収済み金額
                Case en支払い方法.現金集金 : Return _p現金集金_回収済み金額
                Case en支払い方法.無指定
            End Select
            Return _pその他_回収済み金額
        End Get
    End Property

    Public ReadOnly Property _p自動引落し_当月請求金額() As Integer
        Get
            If _p支払い方法 <> en支払い方法.口座自動引落 Then Return 0
            ' Carry-in plus the shared part. For example, 3000 carried in with a shared part of
            ' 9500 gives 12500.
            Dim mValue As Integer = mAdo.Null2Int(自動引落し_前月繰越し分) + _p当月請求金額_共通部分
            Return mValue
        End Get
    End Property

    Public ReadOnly Property _p自動引落し_次月繰越し分() As Integer
        Get
            If _p支払い方法 <> en支払い方法.口座自動引落 Then Return 0
            Dim mValue As Integer = 0
            ' There is a carry-out only when the carry-over flag is set. In that case it is the
            ' bill minus what was collected, so a bill of 12500 with 0 collected carries out
            ' 12500.
            If 自動引落し_翌月へ繰越しフラグ Then
                mValue = _p自動引落し_当月請求金額 - _p自動引落し_回収済み金額
            End If
            Return mValue
        End Get
    End Property

    Public ReadOnly Property _p自動引落し_当月時点_未収分累計() As Integer
        Get
            If _p支払い方法 <> en支払い方法.口座自動引落 Then Return 0
            Dim mValue As Integer = 当月時点_未収分累計
            Return mValue
        End Get
    End Property

    Public Property _p自動引落し_振替結果() As c集金代行業者_0基本.en振替結果
        Get
            ' An empty result, or stored text that begins with "-1", reads as 不明 without being
            ' parsed. Mid is 1-based, so it checks the first two characters.
            If "" = 自動引落し_振替結果 OrElse "-1" = Mid(自動引落し_振替結果, 1, 2) Then Return c集金代行業者_0基本.en振替結果.不明
            Return fc.ToInt(自動引落し_振替結果, False)
        End Get
        Set(ByVal value As c集金代行業者_0基本.en振替結果)
            ' The old text is kept so that Is更新あり is raised only when the stored "number.name"
            ' text actually changes. Setting the same value again leaves the flag alone.
            Dim mOld As String = 自動引落し_振替結果
            自動引落し_振替結果 = CInt(value) & "." & value.ToString
            If mOld <> 自動引落し_振替結果 Then Is更新あり = True
        End Set
    End Property

    Public ReadOnly Property _p振替結果_画面と印刷用() As String
        Get
            Dim mResult As String
            ' Builds a collection-agent object for this display. If none can be created, the
            ' display falls back to "---".
            Dim m集金代行業者 As c集金代行業者_0基本 = c集金代行業者_0基本._CreateInstance(mCashManager.mJisyaJoho, 0, DateTime.MinValue, False)
            If m集金代行業者 Is Nothing Then Return "---"
            ' The agent object's default indexer turns the result enum into its label.
            mResult = m集金代行業者(_p自動引落し_振替結果)
            ' With no result label yet, a record whose transfer request has already been written
            ' out is shown as waiting to be cleared.
            If "---" = mResult AndAlso _p状態 = en状態.振替依頼情報出力済み Then mResult = "消込み待ち"
            If _p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.振替済み Then
                ' A transfer result of 振替済み that was reached by forced clearing is shown as
                ' "強制消込", which overrides the agent's label.
                If 自動引落し_強制消込みフラグ Then mResult = "強制消込"
            End If
            Return mResult
        End Get
    End Property

    Public ReadOnly Property _p口座振込み_当月請求金額() As Integer
        Get
            If _p支払い方法 <> en支払い方法.指定口座振込 Then Return 0
            Dim mValue As Integer = mAdo.Null2Int(口座振込み_前月繰越し分) + _p当月請求金額_共通部分
            Return mValue
        End Get
    End Property

    Public ReadOnly Property _p口座振込み_次月繰越し分() As Integer
        Get
            If _p支払い方法 <> en支払い方法.指定口座振込 Then Return 0
            Dim mValue As Integer = 0
            ' Same pattern as the auto-debit carry-out, except that when the uncollected flag is
            ' set, the whole bill is carried out and any collected amount is ignored.
            If 口座振込み_翌月へ繰越しフラグ Then
                If 口座振込み_未回収フラグ Then
                    mValue = _p口座振込み_当月請求金額
                Else
                    mValue = _p口座振込み_当月請求金額 - _p口座振込み_回収済み金額
                End If
            End If
            Return mValue
        End Get
    End Property

    Public ReadOnly Property _p口座振込み_当月時点_未収分累計() As Integer
        Get
            If _p支払い方法 <> en支払い方法.指定口座振込 Then Return 0
            Dim mValue As Integer = 当月時点_未収分累計
            Return mValue
        End Get
    End Property

    Public ReadOnly Property _p現金集金_当月請求金額() As Integer
        Get
            If _p支払い方法 <> en支払い方法.現金集金 Then Return 0
            Dim mValue As Integer = mAdo.Null2Int(現金集金_前月繰越し分) + _p当月請求金額_共通部分
            Return mValue
        End Get
    End Property

    Public ReadOnly Property _p現金集金_次月繰越し分() As Integer
        Get
            If _p支払い方法 <> en支払い方法.現金集金 Then Return 0
            Dim mValue As Integer = 0
            ' When the uncollected flag is set, the whole cash bill is carried out. Otherwise the
            ' carry-out is the bill minus what was collected. Both cases apply only while the
            ' carry-over flag is set.
            If 現金集金_翌月へ繰越しフラグ Then
                If 現金集金_未回収フラグ Then
                    mValue = _p現金集金_当月請求金額
                Else
                    mValue = _p現金集金_当月請求金額 - _p現金集金_回収済み金額
                End If
            End If
            Return mValue
        End Get
    End Property

    Public ReadOnly Property _p現金集金_当月時点_未収分累計() As Integer
        Get
            If _p支払い方法 <> en支払い方法.現金集金 Then Return 0
            Dim mValue As Integer = 当月時点_未収分累計
            Return mValue
        End Get
    End Property

    Public ReadOnly Property _pその他_当月請求金額() As Integer
        Get
            If _p支払い方法 <> en支払い方法.その他 Then Return 0
            Dim mValue As Integer = mAdo.Null2Int(その他_前月繰越し分) + _p当月請求金額_共通部分
            Return mValue
        End Get
    End Property

    Public ReadOnly Property _pその他_次月繰越し分() As Integer
        Get
            If _p支払い方法 <> en支払い方法.その他 Then Return 0
            Dim mValue As Integer = 0
            ' Follows the same rules as the cash and bank-transfer carry-outs, but applied to the
            ' その他 fields.
            If その他_翌月へ繰越しフラグ Then
                If その他_未回収フラグ Then
                    mValue = _pその他_当月請求金額
                Else
                    mValue = _pその他_当月請求金額 - _pその他_回収済み金額
                End If
            End If
            Return mValue
        End Get
    End Property

    Public ReadOnly Property _pその他_当月時点_未収分累計() As Integer
        Get
            If _p支払い方法 <> en支払い方法.その他 Then Return 0
            Dim mValue As Integer = 当月時点_未収分累計
            Return mValue
        End Get
    End Property

    ''' <summary>
    ''' Copies the computed bill of the active method into its stored 当月請求金額 field, then refreshes
    ''' the total. The computed bill is built from the carry-in and the shared part and never reads
    ''' the stored field, so calling this again gives the same result.
    ''' </summary>
    Public Sub Set支払い方法_当月請求金額()
        Dim m変更後 As Integer
        Dim m変更前 As Integer = 0
        m変更後 = 0
        ' 無指定 goes to Case Else, so its computed その他 bill of 0 is stored in the その他 field.
        Select Case _p支払い方法
            Case en支払い方法.口座自動引落
                m変更前 = 自動引落し_当月請求金額
                自動引落し_当月請求金額 = _p自動引落し_当月請求金額
                m変更後 = 自動引落し_当月請求金額
            Case en支払い方法.現金集金
                m変更前 = 現金集金_当月請求金額
                現金集金_当月請求金額 = _p現金集金_当月請求金額
                m変更後 = 現金集金_当月請求金額
            Case en支払い方法.指定口座振込
                m変更前 = 口座振込み_当月請求金額
                口座振込み_当月請求金額 = _p口座振込み_当月請求金額
                m変更後 = 口座振込み_当月請求金額
            Case Else
                m変更前 = その他_当月請求金額
                その他_当月請求金額 = _pその他_当月請求金額
                m変更後 = その他_当月請求金額
        End Select
        ' The total is refreshed after the per-method field has been written.
        Set合計_当月請求金額()
    End Sub

    ''' <summary>
    ''' 無指定 and その他 both read and write the その他 carry-in.
    ''' </summary>
    Public Property _p支払い方法_前月繰越分() As Integer
        Get
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落 : Return mAdo.Null2Int(自動引落し_前月繰越し分)
                Case en支払い方法.指定口座振込 : Return mAdo.Null2Int(口座振込み_前月繰越し分)
                Case en支払い方法.現金集金 : Return mAdo.Null2Int(現金集金_前月繰越し分)
                Case Else : Return mAdo.Null2Int(その他_前月繰越し分)
            End Select
        End Get
        Set(ByVal value As Integer)
            Dim mOld As Integer = 0
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落
                    mOld = 自動引落し_前月繰越し分
                    自動引落し_前月繰越し分 = value
                Case en支払い方法.指定口座振込
                    mOld = 口座振込み_前月繰越し分
                    口座振込み_前月繰越し分 = value
                Case en支払い方法.現金集金
                    mOld = 現金集金_前月繰越し分
                    現金集金_前月繰越し分 = value
                Case Else
                    mOld = その他_前月繰越し分
                    その他_前月繰越し分 = value
            End Select
            ' On a change, the carry-in is also copied to 合計_前月繰越し分 and the record is marked
            ' updated. An equal value changes neither one.
            If mOld <> value Then
                合計_前月繰越し分 = value
                Is更新あり = True
            End If
        End Set
    End Property

    Public Property _p支払い方法_未回収フラグ() As Boolean
        Get
            Select Case _p支払い方法
                ' Auto-debit has no uncollected flag. The getter always returns False for it, and
                ' the setter leaves the record unchanged.
                Case en支払い方法.口座自動引落 : Return False
                Case en支払い方法.指定口座振込 : Return 口座振込み_未回収フラグ
                Case en支払い方法.現金集金 : Return 現金集金_未回収フラグ
                Case Else : Return その他_未回収フラグ
            End Select
        End Get
        Set(ByVal value As Boolean)
            Dim mOld As Boolean = False
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落
                    Exit Property
                Case en支払い方法.指定口座振込
                    mOld = 口座振込み_未回収フラグ
                    口座振込み_未回収フラグ = value
                Case en支払い方法.現金集金
                    mOld = 現金集金_未回収フラグ
                    現金集金_未回収フラグ = value
                Case Else
                    mOld = その他_未回収フラグ
                    その他_未回収フラグ = value
            End Select
            ' Is更新あり is set only when the flag's value really changes.
            If mOld <> value Then Is更新あり = True
        End Set
    End Property

    Public Property _p自動引落し_回収済み金額() As Integer
        Get
            Return mAdo.Null2Int(自動引落し_回収済み金額)
        End Get
        Set(ByVal value As Integer)
            Dim mOld As Integer = 自動引落し_回収済み金額
            自動引落し_回収済み金額 = value
            If mOld <> value Then Is更新あり = True
        End Set
    End Property

    Public ReadOnly Property _p支払い方法_回収日() As DateTime
        Get
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落 : Return 自動引落し_回収日
                Case en支払い方法.指定口座振込 : Return 口座振込み_回収日
                Case en支払い方法.現金集金 : Return 現金集金_回収日
                Case Else : Return その他_回収日
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Unlike the other setters here, writing the collection date never sets Is更新あり.
    ''' </summary>
    Public Sub Set支払い方法_回収日(ByVal 回収日 As DateTime)
        Select Case _p支払い方法
            Case en支払い方法.口座自動引落
                自動引落し_回収日 = 回収日
            Case en支払い方法.指定口座振込
                口座振込み_回収日 = 回収日
            Case en支払い方法.現金集金
                現金集金_回収日 = 回収日
            Case Else
                その他_回収日 = 回収日
        End Select
    End Sub

    Public ReadOnly Property _p口座振込み_回収済み金額() As Integer
        Get
            Return mAdo.Null2Int(口座振込み_回収済み金額)
        End Get
    End Property

    Public ReadOnly Property _p現金集金_回収済み金額() As Integer
        Get
            Return mAdo.Null2Int(現金集金_回収済み金額)
        End Get
    End Property

    Public ReadOnly Property _pその他_回収済み金額() As Integer
        Get
            Return mAdo.Null2Int(その他_回収済み金額)
        End Get
    End Property

    Public ReadOnly Property _p支払い方法_回収済み金額() As Integer
        Get
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落 : Return _p自動引落し_回収済み金額
                Case en支払い方法.指定口座振込 : Return _p口座振込み_回収済み金額
                Case en支払い方法.現金集金 : Return _p現金集金_回収済み金額
                Case Else : Return _pその他_回収済み金額
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Copies the active method's collected amount into the total, and marks the record updated
    ''' only on a change.
    ''' </summary>
    Public Sub Set合計_回収済み金額()
        Dim mOld As Integer = 合計_回収済み金額
        Dim mNew As Integer = _p支払い方法_回収済み金額
        If mOld <> mNew Then
            合計_回収済み金額 = mNew
            Is更新あり = True
        End If
    End Sub

    ''' <summary>
    ''' Gives the unpaid part of this month's bill that is not carried over. Every method returns 0
    ''' while its carry-over flag is set, because that amount goes into the carry-out instead.
    ''' </summary>
    Public ReadOnly Property _p支払い方法_当月のみ未回収分() As Integer
        Get
            Dim mValue As Integer = 0
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落
                    If Not 自動引落し_翌月へ繰越しフラグ Then
                        ' With nothing collected and no 振替済み result, the whole bill counts as
                        ' unpaid. Otherwise it is the bill minus the collected amount, which can
                        ' be 0 when the bill is fully debited.
                        If 0 = mAdo.Null2Int(自動引落し_回収済み金額) AndAlso _p自動引落し_振替結果 <> c集金代行業者_0基本.en振替結果.振替済み Then
                            mValue = _p自動引落し_当月請求金額
                        Else
                            mValue = _p自動引落し_当月請求金額 - mAdo.Null2Int(自動引落し_回収済み金額)
                        End If
                    End If
                Case en支払い方法.指定口座振込
                    If Not 口座振込み_翌月へ繰越しフラグ Then
                        ' With the uncollected flag off and nothing collected, the unpaid amount
                        ' stays 0. For example, a bill of 9500 with the flag off and 0 collected
                        ' gives 0, but with the flag on it gives 9500.
                        If 口座振込み_未回収フラグ OrElse 0 < 口座振込み_回収済み金額 Then
                            mValue = _p口座振込み_当月請求金額 - mAdo.Null2Int(口座振込み_回収済み金額)
                        End If
                    End If
                Case en支払い方法.現金集金
                    If Not 現金集金_翌月へ繰越しフラグ Then
                        If 現金集金_未回収フラグ OrElse 0 < 現金集金_回収済み金額 Then
                            mValue = _p現金集金_当月請求金額 - mAdo.Null2Int(現金集金_回収済み金額)
                        End If
                    End If
                Case en支払い方法.その他
                    If Not その他_翌月へ繰越しフラグ Then
                        If その他_未回収フラグ OrElse 0 < その他_回収済み金額 Then
                            mValue = _pその他_当月請求金額 - mAdo.Null2Int(その他_回収済み金額)
                        End If
                    End If
                Case en支払い方法.無指定
                    ' 無指定 has no method group, so the whole stored total counts as unpaid.
                    mValue = 合計_当月請求金額
            End Select
            Return mValue
        End Get
    End Property

    ''' <summary>
    ''' Saves this month's unpaid amount into the total, and marks the record updated only on a
    ''' change.
    ''' </summary>
    Public Sub Set合計_当月のみ未回収分()
        Dim mOld As Integer = 合計_当月のみ未回収分
        Dim mNew As Integer = _p支払い方法_当月のみ未回収分
        If mOld <> mNew Then
            合計_当月のみ未回収分 = mNew
            Is更新あり = True
        End If
    End Sub

    Public Sub Set当月時点_未収分累計()
        Dim mOld As Integer = 当月時点_未収分累計
        ' The cumulative unpaid amount is this month's unpaid part plus the previous month's
        ' cumulative figure. For example, 2000 plus 5000 gives 7000. Unlike the other Set methods,
        ' it does not set Is更新あり.
        Dim mNew As Integer = _p支払い方法_当月のみ未回収分 + _p前月時点_未収分累計
        If mOld <> mNew Then 当月時点_未収分累計 = mNew
    End Sub

    Public ReadOnly Property _p支払い方法_次月繰越分() As Integer
        Get
            Select Case _p支払い方法
                ' Sends each method to its computed carry-out, and 無指定 falls to その他. Because each
                ' of those properties returns 0 for an inactive method, 無指定 gives 0.
                Case en支払い方法.口座自動引落 : Return mAdo.Null2Int(_p自動引落し_次月繰越し分)
                Case en支払い方法.指定口座振込 : Return mAdo.Null2Int(_p口座振込み_次月繰越し分)
                Case en支払い方法.現金集金 : Return mAdo.Null2Int(_p現金集金_次月繰越し分)
                Case Else : Return mAdo.Null2Int(_pその他_次月繰越し分)
            End Select
        End Get
    End Property

    Private mIs更新あり As Boolean
    Private mIs新規作成 As Boolean

    ''' <summary>
    ''' 読込み直後にだけ保持するもの
    ''' </summary>
    Public Property 読込み直後の請求金額() As Integer
    ''' <summary>
    ''' These lists are Shared, so every instance of this class uses the same three lists.
    ''' </summary>
    Private Shared dbUpdate用_更新データ_リスト As List(Of cV4_データ_売掛入金)
    Private Shared m更新用_売掛入金データ_リスト As List(Of cV4_データ_売掛入金)
    Private Shared m口座振替消込み_売掛入金データリスト As List(Of cV4_データ_売掛入金)

    Private m保険者番号 As String
    Private m被保険者番号 As String
    Public Shared Property エラー詳細_利用者_自動引落し情報 As String

#Region "Public Const"
    ''' <summary>
    ''' A shared FieldInfo array that starts out empty.
    ''' </summary>
    Private Shared mPublicFields() As FieldInfo = {}
#End Region

End Class
