Partial Public MustInherit Class Abstract画面_基本_計画書関連
    ''' <summary>
    ''' A fresh record of the kind MakeListOfNew fills, one per row; by default the kind of PropData.
    ''' </summary>
    Protected Overridable Function Createデータ_基本インスタンス() As cデータ_基本
        Return CType(Activator.CreateInstance(PropData.GetType), cデータ_基本)
    End Function
End Class
