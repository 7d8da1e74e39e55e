''' <summary>
''' Month picker helper called as fc.d日付関係.MakeCmb対象年月 (xData's date helper has none).
''' </summary>
Public Module m日付関係_拡張

    ''' <summary>
    ''' Fills cmb with one item per month, from 12 months before i対象年月日 up to the month of
    ''' i最終年月日 (Nothing: 12 months after), text in 和暦 year/month and key the first day of the
    ''' month, and selects the month of i対象年月日.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub MakeCmb対象年月(ByVal d As xData.d日付関係_DATA, ByVal cmb As System.Windows.Forms.ComboBox, ByVal i対象年月日 As Date, ByVal i最終年月日 As Object)
        Dim 対象月 As Date = d.月初(i対象年月日)
        Dim 最終月 As Date = If(i最終年月日 Is Nothing, d.翌月または前月(対象月, 12), d.月初(CDate(i最終年月日)))
        cmb.BeginUpdate()
        cmb.Items.Clear()
        Dim m As Date = d.翌月または前月(対象月, -12)
        While m <= 最終月
            Dim item As New cComboData(d.和暦YM(m), m.ToString("yyyy/MM/dd"))
            cmb.Items.Add(item)
            If m = 対象月 Then cmb.SelectedItem = item
            m = d.翌月または前月(m, 1)
        End While
        cmb.EndUpdate()
    End Sub
End Module
