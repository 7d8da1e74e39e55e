''' <summary>
''' Subclasses RadioButton with no added or overridden members.
''' </summary>
Public Class MyRadioButton
    Inherits RadioButton

End Class
