Imports Xunit

' xData (001): Japanese-era dates, month boundaries, full/half-width kana and the SQL/CSV escaping
' that the screens and forms of 001 and 008 rest on.
Public Class XDataTests
    Private d As New _請求viewer.xData.d日付関係_DATA
    Private s As New _請求viewer.xData.s文字関係_DATA

    <Theory>
    <InlineData("1912-07-29", "明治45年07月29日")>
    <InlineData("1912-07-30", "大正01年07月30日")>
    <InlineData("1926-12-24", "大正15年12月24日")>
    <InlineData("1926-12-25", "昭和01年12月25日")>
    <InlineData("1989-01-07", "昭和64年01月07日")>
    <InlineData("1989-01-08", "平成01年01月08日")>
    <InlineData("2019-04-30", "平成31年04月30日")>
    <InlineData("2019-05-01", "令和01年05月01日")>
    Public Sub 和暦は年号の境目で切り替わる(西暦 As String, 和暦 As String)
        Assert.Equal(和暦, d.和暦YMD(CDate(西暦)))
    End Sub

    <Fact>
    Public Sub 年号の略号と空の日付()
        Assert.Equal("R01.05.01", d.和暦簡略Dot表示YMD(#5/1/2019#))
        Assert.Equal("S64.01.07", d.和暦簡略Dot表示YMD(#1/7/1989#))
        Assert.Equal("", d.和暦YMD(Nothing, True))
        Assert.Equal("平成12年01月", d.和暦YM(Nothing))
        Assert.Equal("", d.__西暦YYYYMMDD_内部用(#1/1/1900#))
    End Sub

    <Fact>
    Public Sub 月初と月末()
        Assert.Equal(#2/29/2024#, d.月末(#2/10/2024 3:00:00 PM#))
        Assert.Equal(#2/28/2023#, d.月末(202302))
        Assert.Equal(#12/1/2023#, d.月初(202312))
        Assert.Equal(#2/29/2024 11:59:59 PM#, d.月末_最終時間(#2/1/2024#))
        Assert.Equal(New Date(Now.Year, Now.Month, 1), d.月初(0))
        Assert.Equal(#2/29/2024#, d.翌月または前月(#1/31/2024#, 1))
        Assert.Equal(202401, d.西暦YM_Int翌月または前月(202312, 1))
        Assert.Equal(Date.MinValue, d.西暦YM_Int2Date日指定(202313, 1))
        Assert.Equal(#4/30/2024#, d.三ヶ月後の前日(#2/1/2024#))
        Assert.Equal(29, d.当月の日数(202402))
    End Sub

    <Fact>
    Public Sub 全角半角とひらがなカタカナ()
        Assert.Equal("がっこうＡＢＣ１", s.To全角ひらがな("ｶﾞｯｺｳABC1"))
        Assert.Equal("ｶﾞｯｺｳ", s.To半角カタカナ("がっこう"))
        Assert.Equal(5, s.よみIndex("たなか"))
        Assert.Equal(1, s.よみIndex("abc"))
        Assert.Equal(8, s.LenB("あいうA "))
        Assert.Equal("あい  ", s.To文字列_半角文字数桁固定("あい", 6))
        Assert.Equal("あい…", s.Mid_半角文字数指定("あいうえお", 7, True))
        Assert.Equal("あい", s.Mid_半角文字数指定("あいうえ", 5))
    End Sub

    <Fact>
    Public Sub 制御文字と引用符はSQL用に置き換えて戻せる()
        Dim text As String = "a,b" & vbCrLf & "c" & vbCr & "d" & vbLf & "'e""&x_"
        Dim enc As String = s.EncodeChar(text)
        Assert.Equal("a&c_b" & Chr(11) & "c&r_d&l_&Q_e&q_&x_", enc)
        Assert.Equal(text, s.DecodeChar(enc))
        Assert.Equal("", s.DecodeChar(Nothing))
    End Sub

    <Fact>
    Public Sub 住所は二行に収まるように都道府県を省く()
        Dim ans() As String = s.住所_2行分の編集("〒100-0001", "東京都", "千代田区", "千代田一丁目", "", 10, False)
        Assert.Equal({"〒100-0001 東京都千", "代田区千代田一丁目"}, ans)
        ans = s.住所_2行分の編集("〒100-0001", "東京都", "千代田区", "千代田一丁目", "ビル十階", 10, True)
        Assert.Equal("〒100-0001 千代田一", ans(0))
    End Sub
End Class
