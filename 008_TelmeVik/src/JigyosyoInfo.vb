''' <summary>
''' Service kinds an office handles, valued by the service kind code that indexes the office's
''' per-kind flags.
''' </summary>
Public Class JigyosyoInfo
    Public Enum eJigyosyo_Tanto
        訪問介護 = 11
        訪問入浴介護 = 12
        訪問看護 = 13
        訪問リハビリ = 14
        通所介護 = 15
        通所リハビリ = 16
        居宅療養 = 31
    End Enum
End Class
