''' <summary>
''' Hands the inherited detail-row panel base this form's container panels and count label through
''' overridden read-only properties, and makes it build rows of type My予防計画書_サービス評価表_行.
''' </summary>
Public Class Myサービス評価表パネル
    Inherits My詳細行パネル_基本


    Dim mData As cデータ_予防計画書_サービス評価表


    Public Overrides ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
        Get
            Return Panel1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As System.Windows.Forms.Panel
        Get
            Return PanelBase
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Lbl件数表示() As System.Windows.Forms.Label
        Get
            Return lbl件数
        End Get
    End Property

    ''' <summary>
    ''' Each call returns a new row instance, so added rows never share one object.
    ''' </summary>
    Public Overrides Function InvokeMakeGyoData() As My詳細行_基本

        Return New My予防計画書_サービス評価表_行
    End Function


End Class
