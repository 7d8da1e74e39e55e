''' <summary>
''' Declares the public class; this file gives it no members, state or logic.
''' </summary>
Public Class fTOP画面

End Class
