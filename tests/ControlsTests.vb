Imports Xunit
Imports System.Drawing
Imports TelmeVik

' 008: user controls the screens place (text box that grows, pie graph, date panel, reading from typed kana).
<Xunit.Collection("WinForms")>
Public Class ControlsTests

    ' The box grows with its typed lines past 行数 + 1 lines and shrinks back; with _hasMaxHeight it stays.
    <Fact>
    Public Sub TransTextboxの高さは入力行数に従う()
        Dim t As New TransTextbox With {.行数 = 2}
        Dim h As Integer = CInt(t.fontHeight)
        Dim raised As Integer = 0
        AddHandler t.TextChanged, Sub(s, e) raised += 1
        t._MyText = "1" & vbCrLf & "2" & vbCrLf & "3" & vbCrLf & "4"
        Assert.Equal(5, t.入力行数)
        Assert.Equal(h * 5, t.Height)
        Assert.Equal(1, raised)
        t.Text = "1"
        Assert.Equal(h * 3, t.Height)
        Assert.Equal("1", t.MyText)
        t._hasMaxHeight = True
        t._MyText = "1" & vbCrLf & "2" & vbCrLf & "3" & vbCrLf & "4"
        Assert.Equal(h * 3, t.Height)
    End Sub

    ' Shares are percentages of the total in the order added; an all-zero graph gives 0, not NaN.
    <Fact>
    Public Sub 円グラフの割合は合計に対する百分率()
        Dim g As New My円グラフ
        g.Add(1, Color.Red) : g.Add(3, Color.Blue)
        Assert.Equal(25.0, g.Items(0).パーセンテージ, 6)
        Assert.Equal(75.0, g.Items(1).パーセンテージ, 6)
        g.Clear()
        g.Add(0, Color.Red)
        Assert.Equal(0.0, g.Items(0).パーセンテージ)
    End Sub

    ' A vital chart of three days on its six columns paints: the comment band read a comment for every column and threw.
    <Fact>
    Public Sub バイタルグラフは列数より少ない日数でも描ける()
        Dim g As New Myバイタル_折れ線_面グラフ
        g.Add({Myバイタル_折れ線_面グラフ.enグラフ_タイプ.脈拍_折れ線グラフ}, {"70", "72", "75"}, {"朝", "", "夕"}, Color.Red)
        Using bmp As New Bitmap(461, 292), gr = Graphics.FromImage(bmp)
            Raise(g.Controls.OfType(Of System.Windows.Forms.PictureBox).Single, "OnPaint", New System.Windows.Forms.PaintEventArgs(gr, New Rectangle(0, 0, 461, 292)))
        End Using
    End Sub

    ' Only the 本日 pattern marks today; the month patterns drop the day.
    <Fact>
    Public Sub 日付表示パネルの本日表示()
        Dim d As New Date(2024, 4, 1)
        Dim p = My日付表示パネル.en日付表示パネル_表示パターン.日常業務_予定表_年月日_本日表示あり
        Assert.EndsWith("本日", My日付表示パネル.表示文字列(d, p, d))
        Assert.DoesNotContain("本日", My日付表示パネル.表示文字列(d, p, d.AddDays(1)))
        Assert.DoesNotContain("1日", My日付表示パネル.表示文字列(d, My日付表示パネル.en日付表示パネル_表示パターン.年月, d))
        Assert.Equal("", My日付表示パネル.表示文字列(Date.MinValue, p, d))
    End Sub

    ' Each typed insertion's kana is the reading, katakana as hiragana; kanji give none; text the program sets gives none.
    <Fact>
    Public Sub ふりがなは入力されたかなから取る()
        Dim tb As New System.Windows.Forms.TextBox
        Dim f As New IMEComp.Furigana(tb)
        Dim yomi As String = ""
        AddHandler f.Converted, Sub(s, e) yomi &= e.FuriganaString
        Const nf = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim typed = Sub(text As String)
                        GetType(System.Windows.Forms.Control).GetMethod("OnKeyDown", nf).Invoke(tb, {New System.Windows.Forms.KeyEventArgs(System.Windows.Forms.Keys.ProcessKey)})
                        tb.Text = text
                        GetType(System.Windows.Forms.Control).GetMethod("OnKeyUp", nf).Invoke(tb, {New System.Windows.Forms.KeyEventArgs(System.Windows.Forms.Keys.ProcessKey)})
                    End Sub
        typed("やま")
        typed("やまダ")
        typed("山田")
        typed("山田ｲﾁﾛｰ")
        tb.Text = "さくら福祉用具"
        Assert.Equal("やまだいちろー", yomi)
    End Sub
    ' Ticking a row's check marks that row chosen and tells its index; an unset price reads as NULL_INT.
    <Fact>
    Public Sub 付帯サービス一覧は行の選択を番号で知らせる()
        Dim l As New My部屋吹き出し_居住サービス一覧リスト With {.Items = Nothing}
        l._f_Add一行(False, "01", "朝食", "日単位", 1, True, 500, True, True)
        l._f_Add一行(False, "02", "洗濯", "月単位", 1, True, Integer.MinValue, False, True)
        l._f_Adjust行数()
        Dim idx As Integer = -1
        AddHandler l._ev行Changed, Sub(s, e) idx = DirectCast(e, My部屋吹き出し_付帯サービス一覧リスト.EventArgs部屋吹き出し).int選択行Idx
        l.Controls(0).Controls(1).Controls.OfType(Of System.Windows.Forms.CheckBox)().Single.Checked = True
        Assert.Equal(1, idx)
        Assert.True(l.Items(1).Is選択済み)
        Assert.False(l.Items(0).Is選択済み)
        Assert.True(_請求viewer.mAdo.isNullInt(l.Items(1).単価))
        l._f_Clear行データ()
        Assert.Empty(l.Items)
    End Sub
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

    ' Blanked as a screen's designer does, the client panel's auto-width labels keep a width: at zero width
    ' Mono restacked the panel's background picture over its labels.
    <Fact>
    Public Sub 利用者パネルの空にした自動幅ラベルは幅を残す()
        Dim p As New My利用者パネル With {._My性別 = "", ._My生年月日 = New Date(0), ._My申請区分 = "", ._Myケアマネージャ = ""}
        p._MyMajorNo = en.タブボタン_番号.TOP画面
        Using f As New System.Windows.Forms.Form
            f.Controls.Add(p)
            f.Show()
            For Each n In {"lbl性別", "lbl年齢", "lbl認定有効期間", "lbl申請区分", "lblケアマネージャ"}
                Assert.Equal("", p.Controls(n).Text)
                Assert.True(p.Controls(n).Width > 0, n)
            Next
        End Using
    End Sub

    ' A picture button whose _MyClicking shows a dialog (save the edits?) never gets the release, which the
    ' dialog takes: the click completes on the press once the button is no longer held.
    <Fact>
    Public Sub 押下中に離されたピクチャボタンはクリックを終える()
        Dim b As New MyPictureボタン, clicks = 0
        AddHandler b._MyClick, Sub(s, e) clicks += 1
        Raise(b, "OnMouseDown", New System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.Left, 1, 2, 2, 0))
        Assert.Equal(1, clicks)
    End Sub

    ' A toggle list whose text is not one of its choices goes back to the first choice when clicked.
    <Fact>
    Public Sub トグルリストは選択肢にない文字列から先頭へ戻る()
        Dim t As New MyToggleList
        Dim cb = CType(t.Controls.Find("ComboBox1", True).Single, System.Windows.Forms.ComboBox)
        cb.Items.AddRange({"有", "無"})
        cb.Text = "不明"
        Dim p = t.Controls.Find("MyButton1", True).Single.Controls.OfType(Of System.Windows.Forms.PictureBox).Single
        Raise(p, "OnMouseDown", New System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.Left, 1, 2, 2, 0))
        Raise(p, "OnMouseUp", New System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.Left, 1, 2, 2, 0))
        Assert.Equal("有", cb.Text)
    End Sub

    ' Presses a MyButton as the mouse does (its picture takes the press).
    Friend Shared Sub Press(b As MyButton)
        Raise(b.Controls.OfType(Of System.Windows.Forms.PictureBox).Single, "OnMouseDown", New System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.Left, 1, 2, 2, 0))
    End Sub

    ' Clicks a MyComboButton with the left button as the mouse does (its picture takes the press and the click), which moves it to its next choice.
    Friend Shared Sub Click(b As MyComboButton)
        Dim p = b.Controls.OfType(Of System.Windows.Forms.PictureBox).Single
        Raise(p, "OnMouseDown", New System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.Left, 1, 2, 2, 0))
        Raise(p, "OnClick", EventArgs.Empty)
    End Sub

    ' A day past the month's end typed into the date box becomes that month's last day (30 April), not the 28th.
    <Fact>
    Public Sub 日付ボックスは月末を超える日を月末にする()
        Dim d As New MyDate With {._My日付 = #4/3/2016#}
        Dim tb = d.Controls.OfType(Of System.Windows.Forms.TextBox)().Single
        For Each k In {System.Windows.Forms.Keys.D3, System.Windows.Forms.Keys.D1}
            tb.SelectionStart = If(k = System.Windows.Forms.Keys.D3, 9, 10)
            Raise(tb, "OnKeyDown", New System.Windows.Forms.KeyEventArgs(k))
            tb.Text = ""
        Next
        Assert.Equal(#4/30/2016#, d._My日付)
    End Sub

    Friend Shared Sub Raise(c As System.Windows.Forms.Control, name As String, e As EventArgs)
        GetType(System.Windows.Forms.Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ' The guideline sheet's page bar tells the screen the page of the button pressed (the summary is
    ' page 14, the day's schedule 15); with edits pending (変更フラグ) it changes no page.
    <Fact>
    Public Sub ガイドラインボタンは押されたページを知らせる()
        Dim bar As New Myガイドラインボタン With {.変更フラグ = True}
        Dim pages As New List(Of Integer)
        AddHandler bar._MyButtonsClick, Sub(s, e) pages.Add(CType(s, MyButton).TabIndex)
        For Each t In {"全体のまとめ", "基本動作", "一日の予定"}
            Press(bar.Controls.OfType(Of MyButton).Single(Function(b) b._My文字列 = t))
        Next
        Assert.Equal({14, 5, 15}, pages)
    End Sub

    ' A cancel from the screen's _MyButtonsClicking handler (unsaved edits kept) stops the click.
    <Fact>
    Public Sub 予防計画書のページボタンは取消しで止まる()
        Dim bar As New My予防_計画書PageButton With {.変更フラグ = True}
        Dim cancel = True, clicked = 0
        AddHandler bar._MyButtonsClicking, Sub(b As MyButton, ByRef c As Boolean) c = cancel
        AddHandler bar._MyButtonsClick, Sub(s, e) clicked += 1
        Dim btn = CType(bar.Controls.Find("btn支援計画", True).Single, MyButton)
        Press(btn)
        Assert.Equal(0, clicked)
        cancel = False
        Press(btn)
        Assert.Equal(1, clicked)
    End Sub

    ' The TOP buttons tell the TOP screen the mouse came on (_MyFocus) and left (_MyLeave).
    <Fact>
    Public Sub TOPボタンはマウスの出入りを知らせる()
        Dim b As New MyImageボタン, seen = ""
        AddHandler b._MyFocus, Sub(s) seen &= If(s Is b, "F", "?")
        AddHandler b._MyLeave, Sub(s) seen &= If(s Is b, "L", "?")
        Raise(b, "OnMouseEnter", EventArgs.Empty)
        Raise(b, "OnMouseLeave", EventArgs.Empty)
        Assert.Equal("FL", seen)
    End Sub

    ' A right press on a side button asks the main frame for its context menu at the press.
    <Fact>
    Public Sub サイドボタンの右押下はメニューを求める()
        Dim b As New MyPictureサイドボタン, at = ""
        AddHandler b._MyShowContextMenu, Sub(s, x, y) at = x & "," & y
        Raise(b, "OnMouseDown", New System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.Right, 1, 5, 7, 0))
        Assert.Equal("5,7", at)
    End Sub

    ' A picture dropped on the photo box is taken and raises TextChanged, which the screens' photo-key handler follows.
    <Fact>
    Public Sub 写真のドロップはTextChangedを起こす()
        Dim m As New MyImage, n = 0
        AddHandler m.TextChanged, Sub(s, e) n += 1
        Dim d As New System.Windows.Forms.DataObject(System.Windows.Forms.DataFormats.Bitmap, New Bitmap(4, 3))
        Raise(m, "OnDragDrop", New System.Windows.Forms.DragEventArgs(d, 0, 0, 0, System.Windows.Forms.DragDropEffects.Copy, System.Windows.Forms.DragDropEffects.Copy))
        Assert.Equal(1, n)
        Assert.Equal(New Size(4, 3), m._MyOrgImage.Size)
    End Sub

    ' Deleting the chosen row removes that row alone, also when a row added after an earlier delete repeats a kept row's number.
    <Fact>
    Public Sub 詳細行の削除は選んだ行だけを消す()
        Dim p As New My照会内容パネル
        p.行Data2Screen(New cデータ_基本() {})
        p.行追加(Nothing, EventArgs.Empty) : p.行追加(Nothing, EventArgs.Empty)
        p.選択行 = CType(p.画面_Pnl追加行.Controls(0), My詳細行_基本)
        p.行削除(Nothing, EventArgs.Empty)
        p.行追加(Nothing, EventArgs.Empty)
        Dim kept = p.画面_Pnl追加行.Controls(0)
        p.選択行 = CType(p.画面_Pnl追加行.Controls(1), My詳細行_基本)
        p.行削除(Nothing, EventArgs.Empty)
        Assert.Same(kept, p.画面_Pnl追加行.Controls.Cast(Of System.Windows.Forms.Control).Single)
    End Sub

    ' The last-page button shows the last full page whatever the total: of 20,000 records at 10 a page, from record 19,990.
    <Fact>
    Public Sub ページボタンの最終は最後のページを出す()
        Using f As New System.Windows.Forms.Form
            Dim moved As Integer = 0
            Dim bar As New cV4_ページボタン(f, 0, 0, 20, 20, 20, 0, 20, 20, 40, 0, 20, 20, 60, 0, 20, 20, 80, 0, 20, 20, 100, 0, 20, 20, 10, 20000, Sub() moved += 1)
            bar.Setデータ最終位置()
            Assert.Equal(19990, bar.ページ先頭_Index)
            Assert.Equal(1, moved)
        End Using
    End Sub

    ' The excretion list shows 27 residents at a time; with 28 the scroll bar reaches the last one.
    <Fact>
    Public Sub 排泄一覧は表示行を超える利用者をスクロールで出す()
        Dim v As New Myビュー_日常業務_排泄一覧
        v.Items = Enumerable.Range(1, 28).Select(Function(i) New Myビュー_日常業務_排泄一覧.排泄一覧_パラメータ With {.FK_利用者 = "K" & i}).ToList()
        Assert.True(v.Controls.Find("VScrollBar1", True)(0).Enabled)
    End Sub

End Class

' 008: controls that read and keep their choices in the 008 database.
<Collection("008 database")>
Public Class ControlsDbTests
    Public Sub New(fx As TelmeVikDbFixture)
    End Sub

    ' What is typed in a record's choice combo is kept once as input history under its item name and
    ' is listed by the next row (newest first) only when history is asked for.
    <Fact>
    Public Sub 選択コンボは入力を履歴として残す()
        Dim a As New MySentakuCombo With {._Myヒストリ項目名 = "経過記録_分類"}
        a._Myデータ保存("電話")
        a._Myデータ保存("訪問")
        a._Myデータ保存("電話")
        Dim b As New MySentakuCombo With {._Myヒストリ項目名 = "経過記録_分類"}
        Assert.Equal({"訪問", "電話"}, b._Myデータ読込み("", True, False))
        Assert.Empty(b._Myデータ読込み("", False, False))
        Assert.Empty(b._Myデータ読込み("経過記録_場所", True, False))
    End Sub
End Class
