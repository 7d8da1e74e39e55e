''' <summary>
''' Declares a class that defines no members, fields or behavior here.
''' </summary>
Public Class fV4_吹き出し_連絡メール_受信ボックス


End Class
