''' <summary>
''' Reports whether rdoAll is checked, through the read-only Upload全行 property.
''' </summary>
Public Class dlgTMS_アップロード利用者職員情報

    Public ReadOnly Property Upload全行() As Boolean
        Get
            ' Read on each access, so it reflects the current state.
            Return rdoAll.Checked
        End Get
    End Property
End Class
