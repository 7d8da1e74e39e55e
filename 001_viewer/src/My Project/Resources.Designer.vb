Namespace My.Resources
    ''' <summary>The text resources of My Project/Resources.resx.</summary>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("_請求viewer.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Message_Ini() As String
            Get
                Return ResourceManager.GetString("Message_Ini")
            End Get
        End Property

        Friend ReadOnly Property Color_Ini() As String
            Get
                Return ResourceManager.GetString("Color_Ini")
            End Get
        End Property
    End Module
End Namespace
