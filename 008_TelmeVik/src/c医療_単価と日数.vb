''' <summary>
''' Accumulates, per service kind, the unit price and the number of days billed for medical home
''' visits in a month. Each daily kind is an empty subclass of 日単位, and only its type tells the
''' kinds apart, so toString prints the type name followed by price, days and total. A caller passes
''' each visit's service code to 基本Ⅱ_精神Ⅲ_同一日に３人以上.calculate, which picks the matching counter. That
''' counter fixes its price on first use and adds one day per call, and 合計 multiplies the two. The
''' grouping class then sums its 18 counters, while 月単位 kinds keep a single amount instead.
''' </summary>
Public MustInherit Class c医療_単価と日数

    Public MustInherit Class 日単位
        Inherits c医療_単価と日数
        Public 単価 As Integer
        Public 日数 As Integer
        Protected Sub New()
            Me.単価 = 0
            Me.日数 = 0
        End Sub
        ''' <summary>
        ''' MyBase.toString falls through to Object's, which yields the type name, so the concrete
        ''' subclass labels each line.
        ''' </summary>
        Public Overrides Function toString() As String
            Return MyBase.toString & String.Format(" 単価:{0} 日数:{1} 合計:{2}", Me.単価, Me.日数, Me.合計)
        End Function
        ''' <summary>
        ''' For example, 単価 5550 and 日数 3 give 16650.
        ''' </summary>
        Public ReadOnly Property 合計() As Integer
            Get
                Return Me.単価 * Me.日数
            End Get
        End Property
        ''' <summary>
        ''' Counts one day of a basic visit. wKingaku sets the price only while 単価 is still 0, so
        ''' the first call fixes it and later calls only add a day. If the schedule has the
        ''' special-area flag, the price is overwritten on every such call with wKingaku × 150 / 100
        ''' through CInt, which rounds halves to even: 5550 gives 8325 and 5551 gives 8326. flg実施日
        ''' is only ever set True here, never reset.
        ''' </summary>
        Public Sub calculate基本単位(ByVal wスケジュール As c医療_月間DB_データ, ByVal wKingaku As Integer, ByRef flg実施日 As Boolean)
            If Me.単価 = 0 Then Me.単価 = wKingaku
            '特区で修正 単価算出時に１５０％の料金とする 2013.9.4
            If wスケジュール._特別地域訪問看護加算 Then Me.単価 = CInt(wKingaku * 150 / 100)
            Me.日数 += 1
            flg実施日 = True
        End Sub
        ''' <summary>
        ''' Counts one day of an add-on. On the first call (単価 still 0), the code gets a "13" prefix
        ''' before the master lookup by the visit's start date, and 単価 takes whatever wKingaku holds
        ''' after that call. Unlike calculate基本単位, this method adds no special-area surcharge.
        ''' </summary>
        Public Sub calculate加算単位(ByVal wスケジュール As c医療_月間DB_データ, ByVal serviceCode As String, ByVal wMeisyo As String, ByVal wKingaku As Integer, ByRef is実施 As Boolean)
            If Me.単価 = 0 Then
                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(wスケジュール.サービス開始日時, "13" & serviceCode, wMeisyo, wKingaku)
                Me.単価 = wKingaku
            End If
            Me.日数 += 1
            is実施 = True
        End Sub
    End Class

    ''' <summary>
    ''' Monthly kinds keep one amount in 金額 with no day count; it starts at 0 and nothing here sets
    ''' it.
    ''' </summary>
    Public MustInherit Class 月単位
        Inherits c医療_単価と日数
        Public 金額 As Integer
        Protected Sub New()
            Me.金額 = 0
        End Sub
        Public Overrides Function toString() As String
            Return MyBase.toString & String.Format(" 金額:{0}", Me.金額)
        End Function
    End Class

#Region "日単位"

    ''' <summary>
    ''' 基本Ⅱ_精神Ⅲ_同一日に３人以上 holds one instance of each basic and psychiatric kind below.
    ''' </summary>
    Class 基本療養費Ⅱ_看護師等３日まで_３人以上
        Inherits 日単位
    End Class

    Class 基本療養費Ⅱ_看護師等４日以降_３人以上
        Inherits 日単位
    End Class

    Class 基本療養費Ⅱ_理学療法士等３日まで_３人以上
        Inherits 日単位
    End Class

    Class 基本療養費Ⅱ_理学療法士等４日以降_３人以上
        Inherits 日単位
    End Class

    Class 基本療養費Ⅱ_准看護師３日まで_３人以上
        Inherits 日単位

    End Class

    Class 基本療養費Ⅱ_准看護師４日以降_３人以上
        Inherits 日単位

    End Class
#End Region
    Class 精神基本療養費Ⅲ_看護師等３日まで_30分未満_３人以上
        Inherits 日単位
    End Class

    Class 精神基本療養費Ⅲ_看護師等３日まで_30分以上_３人以上
        Inherits 日単位

    End Class

    Class 精神基本療養費Ⅲ_看護師等４日以降_30分未満_３人以上
        Inherits 日単位
    End Class

    Class 精神基本療養費Ⅲ_看護師等４日以降_30分以上_３人以上
        Inherits 日単位

    End Class

    Class 精神基本療養費Ⅲ_作業療法士３日まで_30分未満_３人以上
        Inherits 日単位
    End Class

    Class 精神基本療養費Ⅲ_作業療法士３日まで_30分以上_３人以上
        Inherits 日単位

    End Class

    Class 精神基本療養費Ⅲ_作業療法士４日以降_30分未満_３人以上
        Inherits 日単位

    End Class

    Class 精神基本療養費Ⅲ_作業療法士４日以降_30分以上_３人以上
        Inherits 日単位

    End Class

    Class 精神基本療養費Ⅲ_准看護師３日まで_30分未満_３人以上
        Inherits 日単位

    End Class

    Class 精神基本療養費Ⅲ_准看護師３日まで_30分以上_３人以上
        Inherits 日単位

    End Class

    Class 精神基本療養費Ⅲ_准看護師４日以降_30分未満_３人以上
        Inherits 日単位

    End Class

    Class 精神基本療養費Ⅲ_准看護師４日以降_30分以上_３人以上
        Inherits 日単位

    End Class
#Region "月単位"
    ''' <summary>
    ''' 基本Ⅱ_精神Ⅲ_同一日に３人以上 holds no instance of this kind.
    ''' </summary>
    Class 精神科重症患者早期集中支援管理連携加算
        Inherits 月単位

    End Class


#End Region
#Region "１日に２回以上の訪問"
    ''' <summary>
    ''' These multiple-visit add-ons are not held by 基本Ⅱ_精神Ⅲ_同一日に３人以上, so its 合計 leaves them out.
    ''' </summary>
    Class 精神科複数回訪問加算２回
        Inherits 日単位

    End Class

    Class 精神科複数回訪問加算３回以上
        Inherits 日単位
    End Class
#End Region

#Region "３人以上の計算"
#Region "３人以上で２人分の費用"
Class 基本Ⅱ_精神Ⅲ_同一日に３人以上
    Public 基本療養費Ⅱ_看護師等３日まで_３人以上 As New 基本療養費Ⅱ_看護師等３日まで_３人以上
    Public 基本療養費Ⅱ_看護師等４日以降_３人以上 As New 基本療養費Ⅱ_看護師等４日以降_３人以上
    Public 基本療養費Ⅱ_理学療法士等３日まで_３人以上 As New 基本療養費Ⅱ_理学療法士等３日まで_３人以上
    Public 基本療養費Ⅱ_理学療法士等４日以降_３人以上 As New 基本療養費Ⅱ_理学療法士等４日以降_３人以上
    Public 基本療養費Ⅱ_准看護師３日まで_３人以上 As New 基本療養費Ⅱ_准看護師３日まで_３人以上
    Public 基本療養費Ⅱ_准看護師４日以降_３人以上 As New 基本療養費Ⅱ_准看護師４日以降_３人以上
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分未満_３人以上 As New 精神基本療養費Ⅲ_看護師等３日まで_30分未満_３人以上
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分以上_３人以上 As New 精神基本療養費Ⅲ_看護師等３日まで_30分以上_３人以上

    Public 精神基本療養費Ⅲ_看護師等４日以降_30分未満_３人以上 As New 精神基本療養費Ⅲ_看護師等４日以降_30分未満_３人以上
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分以上_３人以上 As New 精神基本療養費Ⅲ_看護師等４日以降_30分以上_３人以上
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分未満_３人以上 As New 精神基本療養費Ⅲ_作業療法士３日まで_30分未満_３人以上
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分以上_３人以上 As New 精神基本療養費Ⅲ_作業療法士３日まで_30分以上_３人以上


    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分未満_３人以上 As New 精神基本療養費Ⅲ_作業療法士４日以降_30分未満_３人以上
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分以上_３人以上 As New 精神基本療養費Ⅲ_作業療法士４日以降_30分以上_３人以上
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分未満_３人以上 As New 精神基本療養費Ⅲ_准看護師３日まで_30分未満_３人以上
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分以上_３人以上 As New 精神基本療養費Ⅲ_准看護師３日まで_30分以上_３人以上


    Public 精神基本療養費Ⅲ_准看護師４日以降_30分未満_３人以上 As New 精神基本療養費Ⅲ_准看護師４日以降_30分未満_３人以上
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分以上_３人以上 As New 精神基本療養費Ⅲ_准看護師４日以降_30分以上_３人以上

    ''' <summary>
    ''' A counter that was never called adds 0, because its 単価 and 日数 both start at 0.
    ''' </summary>
    ReadOnly Property 合計() As Integer
        Get
            Return Me.基本療養費Ⅱ_看護師等３日まで_３人以上.合計 + _
                    Me.基本療養費Ⅱ_看護師等４日以降_３人以上.合計 + _
                    Me.基本療養費Ⅱ_理学療法士等３日まで_３人以上.合計 + _
                    Me.基本療養費Ⅱ_理学療法士等４日以降_３人以上.合計 + _
                    Me.基本療養費Ⅱ_准看護師３日まで_３人以上.合計 + _
                    Me.基本療養費Ⅱ_准看護師４日以降_３人以上.合計 + _
                    Me.精神基本療養費Ⅲ_看護師等３日まで_30分未満_３人以上.合計 + _
                    Me.精神基本療養費Ⅲ_看護師等３日まで_30分以上_３人以上.合計 + _
                    Me.精神基本療養費Ⅲ_看護師等４日以降_30分未満_３人以上.合計 + _
                    Me.精神基本療養費Ⅲ_看護師等４日以降_30分以上_３人以上.合計 + _
                    Me.精神基本療養費Ⅲ_作業療法士３日まで_30分未満_３人以上.合計 + _
                    Me.精神基本療養費Ⅲ_作業療法士３日まで_30分以上_３人以上.合計 + _
                    Me.精神基本療養費Ⅲ_作業療法士４日以降_30分未満_３人以上.合計 + _
                    Me.精神基本療養費Ⅲ_作業療法士４日以降_30分以上_３人以上.合計 + _
                    Me.精神基本療養費Ⅲ_准看護師３日まで_30分未満_３人以上.合計 + _
                    Me.精神基本療養費Ⅲ_准看護師３日まで_30分以上_３人以上.合計 + _
                    Me.精神基本療養費Ⅲ_准看護師４日以降_30分未満_３人以上.合計 + _
                    Me.精神基本療養費Ⅲ_准看護師４日以降_30分以上_３人以上.合計
        End Get
    End Property

    ''' <summary>
    ''' A311–A316 go to the six basic counters and A321–A344 to the twelve psychiatric ones, in
    ''' field order. Any other code touches no counter and leaves flg実施日 as the caller set it.
    ''' </summary>
    Sub calculate(ByVal serviceCode As String, ByVal wスケジュール As c医療_月間DB_データ, ByVal wKingaku As Integer, ByRef flg実施日 As Boolean)
        Select Case serviceCode
            Case "A311"
                Me.基本療養費Ⅱ_看護師等３日まで_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A312"
                Me.基本療養費Ⅱ_看護師等４日以降_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A313"
                Me.基本療養費Ⅱ_理学療法士等３日まで_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A314"
                Me.基本療養費Ⅱ_理学療法士等４日以降_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A315"
                Me.基本療養費Ⅱ_准看護師３日まで_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A316"
                Me.基本療養費Ⅱ_准看護師４日以降_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A321"
                Me.精神基本療養費Ⅲ_看護師等３日まで_30分未満_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A322"
                Me.精神基本療養費Ⅲ_看護師等３日まで_30分以上_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A323"
                Me.精神基本療養費Ⅲ_看護師等４日以降_30分未満_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A324"
                Me.精神基本療養費Ⅲ_看護師等４日以降_30分以上_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A331"
                Me.精神基本療養費Ⅲ_作業療法士３日まで_30分未満_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A332"
                Me.精神基本療養費Ⅲ_作業療法士３日まで_30分以上_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A333"
                Me.精神基本療養費Ⅲ_作業療法士４日以降_30分未満_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A334"
                Me.精神基本療養費Ⅲ_作業療法士４日以降_30分以上_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A341"
                Me.精神基本療養費Ⅲ_准看護師３日まで_30分未満_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A342"
                Me.精神基本療養費Ⅲ_准看護師３日まで_30分以上_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A343"
                Me.精神基本療養費Ⅲ_准看護師４日以降_30分未満_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case "A344"
                Me.精神基本療養費Ⅲ_准看護師４日以降_30分以上_３人以上.calculate基本単位(wスケジュール, wKingaku, flg実施日)
            Case Else
                wKingaku = 0
        End Select
    End Sub
End Class
#End Region
#End Region

End Class
