''' <summary>Marks the cache fields that LoadData_Ado fills from the column of the same name.</summary>
<AttributeUsage(AttributeTargets.Field)>
Friend Class 同名の列Attribute
    Inherits Attribute

    ''' <summary>Fills obj's marked fields from the current row of ado: a date, a flag or text, by the field's type.</summary>
    Public Shared Sub 読む(ByVal obj As Object, ByVal ado As Object)
        For Each f As Reflection.FieldInfo In obj.GetType().GetFields()
            If Not f.IsDefined(GetType(同名の列Attribute), False) Then Continue For
            If f.FieldType Is GetType(Date) Then
                f.SetValue(obj, ado.GetDate(f.Name))
            ElseIf f.FieldType Is GetType(Boolean) Then
                f.SetValue(obj, ado.GetBoolean(f.Name))
            Else
                f.SetValue(obj, ado.GetString(f.Name))
            End If
        Next
    End Sub
End Class
