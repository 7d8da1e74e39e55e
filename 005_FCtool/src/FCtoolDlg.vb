''' <summary>
''' Declares the public class without adding any members, fields or behavior.
''' </summary>
Public Class FCtoolDlg

End Class
