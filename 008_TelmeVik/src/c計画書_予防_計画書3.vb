''' <summary>
''' Keeps all inherited page 3 behavior and overrides only the page button and the three table names
''' it reads, pointing them at the 予防 tables.
''' </summary>
Public Class c計画書_予防_計画書3
    Inherits c計画書_居宅_計画書3
    Public Overrides ReadOnly Property MyPageButton() As System.Windows.Forms.Control
        Get
            ' A new button is created on each read of this property.
            Return New My予防_計画書PageButton
        End Get
    End Property

    Public Overrides ReadOnly Property TBL_計画書１() As String
        Get
            Return "T_サービス計画_予防_基本情報1"
        End Get
    End Property
    Public Overrides ReadOnly Property TBL_計画書_週間() As String
        Get
            Return "T_サービス計画_予防_週間計画表02_スケジュール"
        End Get
    End Property
    Public Overrides ReadOnly Property TBL_計画書３() As String
        Get
            Return "T_サービス計画_予防_週間計画表01_基本"
        End Get
    End Property
End Class
