''' <summary>
''' Fills a test form on load with a two-row, twelve-column integer table. It sets My最大数値 on
''' My折れ線グラフ1 and passes the table, two colors, twelve labels and one further color to
''' c統計情報.Draw折れ線グラフと統計情報.
''' </summary>
Public Class test折れ線グラフ

    Private Sub test折れ線グラフ_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles MyBase.Load

        ' VB bounds are inclusive, so (1, 11) gives 2 rows of 12 values each.
        Dim lngTest As Integer(,) = New Integer(1, 11) {}

        lngTest(0, 0) = 1000
        lngTest(0, 1) = 2000
        lngTest(0, 2) = 3000
        lngTest(0, 3) = 4000
        lngTest(0, 4) = 5000
        lngTest(0, 5) = 6000
        lngTest(0, 6) = 7000
        lngTest(0, 7) = 8000
        lngTest(0, 8) = 9000
        lngTest(0, 9) = 1000
        lngTest(0, 10) = 11000
        lngTest(0, 11) = 12000

        lngTest(1, 0) = 5000
        lngTest(1, 1) = 4000
        lngTest(1, 2) = 1000
        lngTest(1, 3) = 7000
        lngTest(1, 4) = 8000
        lngTest(1, 5) = 9000
        lngTest(1, 6) = 1000
        lngTest(1, 7) = 5000
        lngTest(1, 8) = 3000
        lngTest(1, 9) = 8000
        lngTest(1, 10) = 10000
        lngTest(1, 11) = 11000

        ' 12000 equals the largest entry in lngTest, at (0, 11).
        My折れ線グラフ1._My最大数値 = 12000

        ' The two colors and twelve labels match the table's two rows and twelve columns.
        c統計情報.Draw折れ線グラフと統計情報( _
            My折れ線グラフ1, _
            lngTest, _
            New System.Drawing.Color() {Color.Red, Color.Green}, _
            New System.Windows.Forms.Label() _
            {Label1, _
            Label2, _
            Label3, _
            Label4, _
            Label5, _
            Label6, _
            Label7, _
            Label8, _
            Label9, _
            Label10, _
            Label11, _
            Label12 _
            }, _
            Color.Blue)


    End Sub
End Class
