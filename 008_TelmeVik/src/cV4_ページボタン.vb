''' <summary>
''' Builds a row of six owner-drawn paging buttons on a given form and keeps a zero-based index of
''' the first record to show, moving it by one record or by one page. Every button's click runs one
''' shared handler. That handler works out the new index from which button sent the click and clamps
''' it so a page never runs past the total. It calls the client back through a delegate only when
''' the index really changed, and the new position is read from ページ先頭_Index. Setting 全個数 to a new
''' value sends the index back to 0, and the first and last buttons paint their own bar-and-arrow
''' faces.
''' </summary>
Public Class cV4_ページボタン
    ''' <summary>
    ''' After every click this is kept between 0 and 全個数 - 一ページ当りの個数, or at 0 when that difference
    ''' is negative; the 全個数 setter may reset it to 0 without any callback.
    ''' </summary>
    Dim mページ先頭_Index As Integer = 0   'DBから取得した先頭インデックス　※達磨でのrowNo（1～）ではないので注意！
    ''' <summary>
    ''' Set only in the constructor; it is both the step size for the &lt;&lt; and &gt;&gt; buttons
    ''' and the page length used by the clamp.
    ''' </summary>
    Dim m一ページ当りの個数 As Integer     'グリッドに表示する行数
    Dim m全個数 As Integer = 0                 'DBから取得した全個数　pPage.全件数で代用可
    ''' <summary>
    ''' Client callback, invoked with no arguments after a click moves the start index; it is
    ''' assigned last in the constructor.
    ''' </summary>
    Dim addrボタンClick As btnページClick

    Private m頁ボタン_先頭へ As MyButton
    Private m頁ボタン_前頁へ As MyButton
    Private m頁ボタン_一つ前へ As MyButton
    Private m頁ボタン_一つ後へ As MyButton
    Private m頁ボタン_次頁へ As MyButton
    Private m頁ボタン_最終へ As MyButton

    Public ReadOnly Property ページ先頭_Index() As Integer
        Get
            Return mページ先頭_Index
        End Get
    End Property

    ''' <summary>
    ''' Jumps to the last page by running the click handler as if the 最終 button were pressed; e is
    ''' passed as Nothing, which the handler never reads, and the callback fires only if the index
    ''' actually moves.
    ''' </summary>
    Public Sub Setデータ最終位置()
        Dim sender As Object = m頁ボタン_最終へ
        クライアントForm_btnページClick(sender, Nothing)
    End Sub

    Public ReadOnly Property 一ページ当りの個数() As Integer
        Get
            Return m一ページ当りの個数
        End Get
    End Property
    Public Property 全個数() As Integer
        Get
            Return m全個数
        End Get
        Set(ByVal Value As Integer)
            ' Only a changed total resets the index, so assigning the same count again keeps the
            ' current page.
            If Value <> m全個数 Then
                m全個数 = Value
                mページ先頭_Index = 0   '全部個数が設定されたときに、ページ先頭インデックスを初期化する
            End If
        End Set
    End Property

    ''' <summary>
    ''' All six buttons take Top, Width and Height from the first-button arguments, and only the
    ''' first and the one-after buttons use their own Left; each of the others sits 3 pixels right
    ''' of its neighbour.
    ''' </summary>
    Public Sub New(ByVal iForm As System.Windows.Forms.Form, _
                                    ByVal i先頭ボタン_Left As Integer, ByVal i先頭ボタン_Top As Integer, _
                                    ByVal i先頭ボタン_Width As Integer, ByVal i先頭ボタン_Height As Integer, _
                                    ByVal i前頁ボタン_Left As Integer, ByVal i前頁ボタン_Top As Integer, _
                                    ByVal i前頁ボタン_Width As Integer, ByVal i前頁ボタン_Height As Integer, _
                                    ByVal i一つ前へボタン_Left As Integer, ByVal i一つ前へボタン_Top As Integer, _
                                    ByVal i一つ前へボタン_Width As Integer, ByVal i一つ前へボタン_Height As Integer, _
                                    ByVal i一つ後へボタン_Left As Integer, ByVal i一つ後へボタン_Top As Integer, _
                                    ByVal i一つ後へボタン_Width As Integer, ByVal i一つ後へボタン_Height As Integer, _
                                    ByVal i次頁ボタン_Left As Integer, ByVal i次頁ボタン_Top As Integer, _
                                    ByVal i次頁ボタン_Width As Integer, ByVal i次頁ボタン_Height As Integer, _
                                    ByVal i最終ボタン_Left As Integer, ByVal i最終ボタン_Top As Integer, _
                                    ByVal i最終ボタン_Width As Integer, ByVal i最終ボタン_Height As Integer, _
                                    ByVal i一ページ当りの個数 As Integer, _
                                    ByVal i全個数 As Integer, _
                                    ByVal addrボタンClickメソッド名 As btnページClick _
                            )
        Dim bWidth As Integer
        Dim bHeight As Integer
        Dim bTop As Integer
        bWidth = i先頭ボタン_Width
        bHeight = i先頭ボタン_Height
        bTop = i先頭ボタン_Top

        m頁ボタン_先頭へ = New MyButton()
        With m頁ボタン_先頭へ
            iForm.Controls.Add(m頁ボタン_先頭へ)
            .BringToFront()
            .Left = i先頭ボタン_Left
            .Top = bTop
            .Width = bWidth
            .Height = bHeight
            ._My文字列 = "先"
            ._Myツールチップ = "先頭へ"
            AddHandler ._MyClick, AddressOf クライアントForm_btnページClick
            AddHandler ._MyPainting, AddressOf クライアントForm_btn先頭_MyPainting
        End With

        m頁ボタン_前頁へ = New MyButton()
        With m頁ボタン_前頁へ
            iForm.Controls.Add(m頁ボタン_前頁へ)
            .BringToFront()
            ' Example: a first button at Left 100 with Width 20 puts << at 123 and < at 146, while
            ' > starts its own group at i一つ後へボタン_Left.
            .Left = m頁ボタン_先頭へ.Left + bWidth + 3
            .Top = bTop
            .Width = bWidth
            .Height = bHeight
            ._My文字列 = "<<"
            ._Myツールチップ = "前頁へ"
            AddHandler ._MyClick, AddressOf クライアントForm_btnページClick
        End With

        m頁ボタン_一つ前へ = New MyButton()
        With m頁ボタン_一つ前へ
            iForm.Controls.Add(m頁ボタン_一つ前へ)
            .BringToFront()
            .Left = m頁ボタン_前頁へ.Left + bWidth + 3
            .Top = bTop
            .Width = bWidth
            .Height = bHeight
            ._My文字列 = "<"
            ._Myツールチップ = "一つ前へ"
            AddHandler ._MyClick, AddressOf クライアントForm_btnページClick
        End With

        m頁ボタン_一つ後へ = New MyButton()
        With m頁ボタン_一つ後へ
            iForm.Controls.Add(m頁ボタン_一つ後へ)
            .BringToFront()
            .Left = i一つ後へボタン_Left
            .Top = bTop
            .Width = bWidth
            .Height = bHeight
            ._My文字列 = ">"
            ._Myツールチップ = "一つ後へ"
            AddHandler ._MyClick, AddressOf クライアントForm_btnページClick
        End With

        m頁ボタン_次頁へ = New MyButton()
        With m頁ボタン_次頁へ
            iForm.Controls.Add(m頁ボタン_次頁へ)
            .BringToFront()
            ' Same 3-pixel spacing here: with > at 200 and Width 20, >> sits at 223 and 終 at 246.
            .Left = m頁ボタン_一つ後へ.Left + bWidth + 3
            .Top = bTop
            .Width = bWidth
            .Height = bHeight
            ._My文字列 = ">>"
            ._Myツールチップ = "次頁へ"
            AddHandler ._MyClick, AddressOf クライアントForm_btnページClick
        End With

        m頁ボタン_最終へ = New MyButton()
        With m頁ボタン_最終へ
            iForm.Controls.Add(m頁ボタン_最終へ)
            .BringToFront()
            .Left = m頁ボタン_次頁へ.Left + bWidth + 3
            .Top = bTop
            .Width = bWidth
            .Height = bHeight
            ._My文字列 = "終"
            ._Myツールチップ = "最終へ"
            AddHandler ._MyClick, AddressOf クライアントForm_btnページClick
            AddHandler ._MyPainting, AddressOf クライアントForm_btn最終_MyPainting
        End With

        m一ページ当りの個数 = i一ページ当りの個数
        ' Going through the property rather than the field keeps the reset rule in one place; with
        ' the field already 0, a zero total changes nothing.
        Me.全個数 = i全個数
        addrボタンClick = addrボタンClickメソッド名
    End Sub

    ''' <summary>
    ''' Carries no arguments; the new position is available through ページ先頭_Index and the page length
    ''' through 一ページ当りの個数.
    ''' </summary>
    Public Delegate Sub btnページClick()

    Private Sub クライアントForm_btnページClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Remembers the index before the move so the callback can be skipped when the clamp leaves
        ' it unchanged.
        Dim bPage先頭_Index As Integer = mページ先頭_Index

        ' Buttons are matched against the sender one by one; a sender that matches none leaves the
        ' index as it is, but it still goes through the clamp below.
        If sender.Equals(m頁ボタン_先頭へ) Then
            mページ先頭_Index = 0
        End If
        If sender.Equals(m頁ボタン_前頁へ) Then
            ' << and >> move by a whole page while < and > move by one record; the result may
            ' leave the valid range until the adjustment below.
            mページ先頭_Index -= Me.一ページ当りの個数
        End If
        If sender.Equals(m頁ボタン_一つ前へ) Then
            mページ先頭_Index -= 1
        End If
        If sender.Equals(m頁ボタン_一つ後へ) Then
            mページ先頭_Index += 1
        End If
        If sender.Equals(m頁ボタン_次頁へ) Then
            mページ先頭_Index += Me.一ページ当りの個数
        End If
        If sender.Equals(m頁ボタン_最終へ) Then
            ' The adjustment below brings 全個数 back to 全個数 - 一ページ当りの個数, so the last page is shown
            ' full. With 25 records and 10 per page this gives 15.
            mページ先頭_Index = Me.全個数
        End If

        '調整
        If mページ先頭_Index + Me.一ページ当りの個数 >= Me.全個数 Then
            ' Example with 25 records and 10 per page: >> from 10 gives 20, and since 20 + 10 >=
            ' 25 it becomes 15; > at 15 gives 16, which is pulled back to 15, so nothing is
            ' reported.
            mページ先頭_Index = Me.全個数 - Me.一ページ当りの個数
        End If
        ' Runs after the upper clamp, so it wins when there are fewer records than a page: 5
        ' records at 10 per page gives 5 - 10 = -5, which is set to 0; it also catches << or <
        ' going below the first record.
        If 0 > mページ先頭_Index Then
            mページ先頭_Index = 0
        End If


        ' Only a real move reaches the client, so repeated clicks at either end produce no
        ' callback.
        If bPage先頭_Index <> mページ先頭_Index Then
            addrボタンClick.Invoke()
        End If
    End Sub

#Region " btn先頭_MyPainting() "
    ''' <summary>
    ''' Paints the first-record button as a vertical bar at x = 6, running from y = 3 down to Height
    ''' - 5, followed by a &lt; at (7, 2), which together form a |&lt; mark drawn apart from the 3D
    ''' face.
    ''' </summary>
    Private Sub クライアントForm_btn先頭_MyPainting(ByVal sender As MyButton, _
                                                    ByVal g As Graphics, _
                                                    ByVal Status As en.ボタン_表示状態, _
                                                    ByRef IsNoDisp As Boolean, _
                                                    ByRef g3dList As Collection)
        IsNoDisp = True
        Dim g3d As New xData.g3D_Data
        Select Case Status
            ' Normal, focused and disabled states share one raised look, and only the glyph colour
            ' differs, turning dark grey when disabled.
            Case en.ボタン_表示状態.通常, en.ボタン_表示状態.フォーカス, en.ボタン_表示状態.無効
                '通常、またはフォーカス、および無効なら
                g3d.表面色 = Color.White                            '＝表面色
                g3d.明影色 = Color.FromArgb(230, 230, 230)         '　明影色
                g3d.暗影色 = Color.FromArgb(160, 160, 160)         '　　暗影色
                g3d.文字列 = ""                 '　　　表示文字列
                Dim cMoji As Color = Color.Black
                If Status = en.ボタン_表示状態.無効 Then
                    cMoji = Color.DarkGray
                End If
                '⇒　Ｓ　パネルの描画
                fc.gグラフィック関係.draw3Dボタン(g, 0, 0, sender.Width - 1, sender.Height - 1, g3d)
                fc.gグラフィック関係.draw直線(g, 6, 3, 6, sender.Height - 4 - 1, cMoji, 1)
                fc.gグラフィック関係.draw文字列(g, 6 + 1, 3 - 1, "<", cMoji)

            ' Pressed look: a grey face with the light and dark shadow colours swapped (160 and
            ' 230) and a white glyph.
            Case en.ボタン_表示状態.選択
                '選択中なら
                g3d.表面色 = Color.FromArgb(192, 192, 192)
                g3d.明影色 = Color.FromArgb(160, 160, 160)
                g3d.暗影色 = Color.FromArgb(230, 230, 230)
                g3d.文字列 = ""
                fc.gグラフィック関係.draw3Dボタン(g, 0, 0, sender.Width - 1, sender.Height - 1, g3d)
                fc.gグラフィック関係.draw直線(g, 6, 3, 6, sender.Height - 4 - 1, Color.White, 1)
                fc.gグラフィック関係.draw文字列(g, 6 + 1, 3 - 1, "<", Color.White)
            ' Any other state paints nothing in this handler.
            Case Else

        End Select
    End Sub
#End Region

#Region " btn最終_MyPainting() "
    ''' <summary>
    ''' Mirror of the first-button painter: a &gt; at (4, 2) followed by a bar at x = 13 forms a
    ''' &gt;| mark, using the same state colours.
    ''' </summary>
    Private Sub クライアントForm_btn最終_MyPainting(ByVal sender As MyButton, _
                                                    ByVal g As Graphics, _
                                                    ByVal Status As en.ボタン_表示状態, _
                                                    ByRef IsNoDisp As Boolean, _
                                                    ByRef g3dList As Collection)
        IsNoDisp = True
        Dim g3d As New xData.g3D_Data
        Select Case Status
            Case en.ボタン_表示状態.通常, en.ボタン_表示状態.フォーカス, en.ボタン_表示状態.無効
                '通常、またはフォーカス、および無効なら
                g3d.表面色 = Color.White                            '＝表面色
                g3d.明影色 = Color.FromArgb(230, 230, 230)         '　明影色
                g3d.暗影色 = Color.FromArgb(160, 160, 160)         '　　暗影色
                g3d.文字列 = ""                 '　　　表示文字列
                Dim cMoji As Color = Color.Black
                If Status = en.ボタン_表示状態.無効 Then
                    cMoji = Color.DarkGray
                End If
                '⇒　Ｓ　パネルの描画
                fc.gグラフィック関係.draw3Dボタン(g, 0, 0, sender.Width - 1, sender.Height - 1, g3d)
                ' The bar at x = 13 sits to the right of the > glyph; for a Height of 20 it spans
                ' y = 3 to 15.
                fc.gグラフィック関係.draw直線(g, 13, 3, 13, sender.Height - 4 - 1, cMoji, 1)
                fc.gグラフィック関係.draw文字列(g, 3 + 1, 3 - 1, ">", cMoji)

            Case en.ボタン_表示状態.選択
                '選択中なら
                g3d.表面色 = Color.FromArgb(192, 192, 192)
                g3d.明影色 = Color.FromArgb(160, 160, 160)
                g3d.暗影色 = Color.FromArgb(230, 230, 230)
                g3d.文字列 = ""
                fc.gグラフィック関係.draw3Dボタン(g, 0, 0, sender.Width - 1, sender.Height - 1, g3d)
                fc.gグラフィック関係.draw直線(g, 13, 3, 13, sender.Height - 4 - 1, Color.White, 1)
                fc.gグラフィック関係.draw文字列(g, 3 + 1, 3 - 1, ">", Color.White)
            Case Else

        End Select
    End Sub
#End Region
End Class
