''' <summary>
''' Declares this class without adding any members, fields or behavior here.
''' </summary>
Public Class Dlg印刷_居宅療養管理指導計画書_薬剤師

End Class
