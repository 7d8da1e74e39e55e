''' <summary>
''' Holds the figures for one treatment-cost detail line, keyed by a service code: unit prices, day
''' count, time, total, amount and two 公費 amounts, each an Int32 reached through a matching
''' property. The class does no arithmetic, so every value, the total included, is exactly what a
''' caller last assigned.
''' </summary>
Public Class cデータ_療養費明細_計算用

    Public Status As String
    Public ServiceCode As String
    Private tanka As Int32
    ''' <summary>
    ''' Unlike the other members this is a private auto-property rather than a field, and _単価2日目以降
    ''' is its only outside access.
    ''' </summary>
    Private Property tanka2 As Int32
    Private nissu As Int32
    Private goukei As Int32
    Private kouhi1 As Int32
    Private kouhi2 As Int32
    Private zikan As Int32
    Private Kingaku As Int32

    Public Property _単価() As Int32
        Get
            Return Me.tanka
        End Get
        Set(ByVal Value As Int32)
            Me.tanka = Value
        End Set
    End Property
    Public Property _単価2日目以降() As Int32
        Get
            Return Me.tanka2
        End Get
        Set(ByVal Value As Int32)
            Me.tanka2 = Value
        End Set
    End Property
    Public Property _日数() As Int32
        Get
            Return Me.nissu
        End Get
        Set(ByVal Value As Int32)
            Me.nissu = Value
        End Set
    End Property
    ''' <summary>
    ''' The total is stored as given and is never recomputed from unit price and days.
    ''' </summary>
    Public Property _合計() As Int32
        Get
            Return Me.goukei
        End Get
        Set(ByVal Value As Int32)
            Me.goukei = Value
        End Set
    End Property

    Public Property _公費金額１() As Int32
        Get
            Return Me.kouhi1
        End Get
        Set(ByVal Value As Int32)
            Me.kouhi1 = Value
        End Set
    End Property

    Public Property _公費金額２() As Int32
        Get
            Return Me.kouhi2
        End Get
        Set(ByVal Value As Int32)
            Me.kouhi2 = Value
        End Set
    End Property
    Public Property _時間() As Int32
        Get
            Return Me.zikan
        End Get
        Set(ByVal Value As Int32)
            Me.zikan = Value
        End Set
    End Property
    Public Property _金額() As Int32
        Get
            Return Me.Kingaku
        End Get
        Set(ByVal Value As Int32)
            Me.Kingaku = Value
        End Set
    End Property
    ''' <summary>
    ''' Only the service code is set here, so Status stays Nothing and every amount reads 0 until a
    ''' caller assigns it.
    ''' </summary>
    Public Sub New(ByVal iCode As String)
        Me.ServiceCode = iCode
    End Sub

End Class
