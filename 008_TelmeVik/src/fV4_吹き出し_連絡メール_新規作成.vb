''' <summary>
''' Declares an empty public class with no members of its own.
''' </summary>
Public Class fV4_吹き出し_連絡メール_新規作成

End Class
