''' <summary>
''' Declares a public class; this declaration's body holds no members.
''' </summary>
Public Class f利用者_注意事項

End Class
