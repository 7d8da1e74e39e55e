''' <summary>
''' Declares an empty public class, so its instances carry no state or behavior.
''' </summary>
Public Class fガイドラインN0603_認知精神

End Class
