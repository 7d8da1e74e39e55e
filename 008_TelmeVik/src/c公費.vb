''' <summary>
''' Public-expense slots of the billing arrays: index 0 is the insurance share without any public
''' expense, 1 and 2 the first and second public expense.
''' </summary>
Public Class c公費
    Public Enum en公費ID
        なし = 0
        第一公費 = 1
        第二公費 = 2
    End Enum
End Class
