''' <summary>
''' Extends c請求_利用者情報 with a discharge date and a flag, and adds a property that returns the type-16
''' discharge date from either the plan or the actual monthly data, chosen by its argument.
''' </summary>
Public Class cV4_請求_利用者情報
    Inherits c請求_利用者情報

    Public 退所年月日 As Date
    Public Is旧措置 As Boolean

    Public Sub New(ByVal i請求計算方式 As en.請求計算方式)
        MyBase.New(i請求計算方式)
    End Sub

    Public Property 月単位_種類16_退院日(ByVal iプランまたは実績 As en.プランまたは実績) As Date
        Get
            If iプランまたは実績 = en.プランまたは実績.プラン Then
                Return Me.DB月単位情報_プラン.対象_16_退院日
            Else
                Return Me.DB月単位情報_実績.対象_16_退院日
            End If
        End Get
        Set(ByVal Value As Date)
        End Set
    End Property


End Class
