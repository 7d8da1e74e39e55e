''' <summary>
''' Exposes an integer key and builds cComboData from two typed arrays.
''' </summary>
Public Interface Iデータ_提供サービス計画_訪問看護指示書以降
    Function GetCombodata(ByVal arrayデータ_基本情報() As cデータ_提供サービス計画書_基本情報_訪問看護, ByVal arrayデータ_指示書() As cデータ_提供サービス計画書_訪問看護指示書) As cComboData

    ReadOnly Property Pk_key() As Integer

End Interface
