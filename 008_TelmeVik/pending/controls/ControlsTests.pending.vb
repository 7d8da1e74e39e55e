
    ' A picture goes to stored text and back unchanged in size; a thumbnail keeps the proportions.
    <Fact>
    Public Sub MyImageは画像を文字列で保存し復元する()
        Dim m As New MyImage
        Assert.True(m._IsEmpty())
        Assert.Equal("", m._Screen2Data())
        Dim big As Image = m.createThumbnail(New Bitmap(400, 100), 200, 200, True)
        Assert.Equal(New Size(200, 50), big.Size)
        m._MyOrgImage = big
        Dim s As String = m._Screen2Data()
        m._Clear()
        m._Data2Screen(s)
        Assert.Equal(New Size(200, 50), m._MyOrgImage.Size)
        m._Data2Screen("")
        Assert.True(m._IsEmpty())
    End Sub

    ' Rows go two a page one band lower each; the footer follows the last row and sees the row count.
    <Fact>
    Public Sub 印刷用紙は明細を行数ごとにページへ分ける()
        Dim p As New My印刷用紙 With {._印刷_明細行_行数 = 2}
        For Each c In {New My印刷_Cell With {.Tag = "h0", .Top = 10, .Height = 20}, New My印刷_Cell With {.Tag = "d0", .Top = 100, .Height = 30},
                       New My印刷_Cell With {.Tag = "f0", .Top = 130, .Height = 20}, New My印刷_Cell With {.Top = 60, .Height = 20, ._文字列1 = "見出し"}}
            p.Controls.Add(c)
        Next
        Dim data = {"a", "b", "c"}
        AddHandler p._My印刷_ヘッダ_データ取得, Sub(s, e) CType(e, My印刷用紙.印刷EventArgs).list印刷データ_値 = New List(Of String) From {"P" & CType(e, My印刷用紙.印刷EventArgs).intページ番号}
        AddHandler p._My印刷_明細行_データ取得, Sub(s, e)
                                                 Dim ie = CType(e, My印刷用紙.印刷EventArgs)
                                                 If ie.int明細_行相対番号 < data.Length Then ie.list印刷データ_値 = New List(Of String) From {data(ie.int明細_行相対番号)}
                                             End Sub
        AddHandler p._My印刷_フッタ_データ取得, Sub(s, e)
                                                Dim ie = CType(e, My印刷用紙.印刷EventArgs)
                                                ie.list印刷データ_値 = New List(Of String) From {If(ie.int明細_行相対番号 >= data.Length, data.Length & " 名", "")}
                                            End Sub
        Dim pages As New List(Of List(Of c印刷_Cell))
        p.ページ作成(pages)
        Assert.Equal(2, pages.Count)
        Dim t = Function(pg As Integer, tag As String) pages(pg).Where(Function(c) c.Tag = tag).ToList
        Assert.Equal({"a", "b"}, t(0, "d0").Select(Function(c) c.Text1))
        Assert.Equal({100, 130}, t(0, "d0").Select(Function(c) c.top))
        Assert.Equal("P2", t(1, "h0").Single.Text1)
        Assert.Equal("c", t(1, "d0").Single.Text1)
        Assert.Equal("", t(0, "f0").Single.Text1)
        Assert.Equal("3 名", t(1, "f0").Single.Text1)
        Assert.Equal(130, t(1, "f0").Single.top)
        Assert.Equal("見出し", t(1, "").Single.Text1)
    End Sub
