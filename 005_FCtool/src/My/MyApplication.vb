Namespace My
    ' The program starts from the hidden tray form Form1.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FCtool.Form1
            ' Form1_Load turns this off; on Mono doing so in Load recreates the window and raises Load twice.
            Me.MainForm.ShowInTaskbar = False
        End Sub
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.FCtool.My.MySettings
            Get
                Return Global.FCtool.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

Namespace My.Resources
    ' The menu title's image: the embedded tray icon (the same file ChangeIcon loads).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Friend ReadOnly Property bee_16nn() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Icon(GetType(Resources).Assembly.GetManifestResourceStream("FCtool.bee_16nn.ico")).ToBitmap()
            End Get
        End Property
    End Module
End Namespace
