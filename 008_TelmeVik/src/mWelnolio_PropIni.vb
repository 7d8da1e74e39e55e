''' <summary>
''' Exposes m認証.Is医療訪問看護 as a read-only module property.
''' </summary>
Module mWelnolio_PropIni

    Public ReadOnly Property IsDebug_訪問看護_医療保険 As Boolean
        Get
            Return m認証.Is医療訪問看護
        End Get
    End Property

End Module
