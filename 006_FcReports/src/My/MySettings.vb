' Per-user settings for the print preview and the PDF folder, stored through
' ApplicationSettingsBase. Each property reads and writes the base class's string-keyed indexer.
' The module below makes one shared instance available as My.Settings. Changes stay in memory
' until Save is called on that instance.
Namespace My
    ''' <summary>Per-user preview settings (zoom, multi-page layout, continuous view, last PDF folder).</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Synchronized wraps the new instance so that access to its settings is serialized, and
        ''' every caller of Default gets this one wrapper.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Synchronized(New MySettings), MySettings)
        Public Shared ReadOnly Property [Default] As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' When no user value is stored, the DefaultSettingValue string is converted to the
        ''' property type, so a fresh profile reads zero here.
        ''' </summary>
        <Global.System.Configuration.UserScopedSetting(), Global.System.Configuration.DefaultSettingValue("0")>
        Public Property 印刷_プレビュー倍率 As Single
            Get
                ' The indexer key must match the property name exactly; a different key raises
                ' SettingsPropertyNotFoundException at run time.
                Return CType(Me("印刷_プレビュー倍率"), Single)
            End Get
            Set(value As Single)
                Me("印刷_プレビュー倍率") = value
            End Set
        End Property
        ''' <summary>
        ''' Row count of the multi-page layout, read as 0 until a value is stored.
        ''' </summary>
        <Global.System.Configuration.UserScopedSetting(), Global.System.Configuration.DefaultSettingValue("0")>
        Public Property 印刷_プレビュー_複数_行 As Integer
            Get
                Return CType(Me("印刷_プレビュー_複数_行"), Integer)
            End Get
            Set(value As Integer)
                Me("印刷_プレビュー_複数_行") = value
            End Set
        End Property
        ''' <summary>
        ''' Column count of the multi-page layout, paired with the row count above and also starting
        ''' at 0.
        ''' </summary>
        <Global.System.Configuration.UserScopedSetting(), Global.System.Configuration.DefaultSettingValue("0")>
        Public Property 印刷_プレビュー_複数_列 As Integer
            Get
                Return CType(Me("印刷_プレビュー_複数_列"), Integer)
            End Get
            Set(value As Integer)
                Me("印刷_プレビュー_複数_列") = value
            End Set
        End Property
        ''' <summary>
        ''' Continuous-page view is off for a user who has no stored value.
        ''' </summary>
        <Global.System.Configuration.UserScopedSetting(), Global.System.Configuration.DefaultSettingValue("False")>
        Public Property 印刷_プレビュー_連続ページ As Boolean
            Get
                Return CType(Me("印刷_プレビュー_連続ページ"), Boolean)
            End Get
            Set(value As Boolean)
                Me("印刷_プレビュー_連続ページ") = value
            End Set
        End Property
        ''' <summary>
        ''' Being user-scoped, the last PDF folder is kept per Windows user, not per machine.
        ''' </summary>
        <Global.System.Configuration.UserScopedSetting(), Global.System.Configuration.DefaultSettingValue("")>
        Public Property 印刷_前回PDF格納フォルダ As String
            Get
                Return CType(Me("印刷_前回PDF格納フォルダ"), String)
            End Get
            Set(value As String)
                Me("印刷_前回PDF格納フォルダ") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MySettingsProperty
        ''' <summary>
        ''' HideModuleName lets callers write My.Settings without naming this module.
        ''' </summary>
        Friend ReadOnly Property Settings As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
