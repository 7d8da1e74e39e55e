''' <summary>
''' Holds one family-situation assessment record and lays it out as print cells. The record has a
''' family diagram text, five numbered rows of member details (suffixes _0 to _4), and four
''' free-text blocks about informal support. For a new record, Createデータインスタンス gives a blank
''' instance, and SetParamaterTo関連データAt新規作成時 fills its keys from a cデータ_ガイドライン00_基準 parent and pulls
''' the diagram from the cache manager. Printガイドライン turns the fields into a fresh list of c印刷_Cell
''' entries at absolute coordinates: a title band, the diagram frame beside the wrapped family text,
''' a five-row member table and a four-column support table. Many cells are made with CellCopy from
''' the cell before them, so reordering statements changes where cells land.
''' </summary>
Public Class cデータ_ガイドライン02_家族状況
	Inherits Abstractデータ_アセスメント_ガイドライン
	Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' Goes through the parameterless constructor, so the new instance gets that constructor's
    ''' fixed table name and a Nothing item list.
    ''' </summary>
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス

        Return New cデータ_ガイドライン02_家族状況

    End Function
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        ' DirectCast throws InvalidCastException if ParentData is not a cデータ_ガイドライン00_基準 or a type
        ' derived from it. A Nothing parent passes the cast but then fails on the first member
        ' access.
        With DirectCast(ParentData, cデータ_ガイドライン00_基準)
            Me.FK_利用者 = .FK_利用者
            Me.氏名 = .氏名
            Me.登録seq番号 = .登録seq番号

            ' The diagram is looked up by the parent's user key. It is not read from the parent
            ' record, so a new record starts with the cache manager's current diagram for that
            ' user.
            Me.家族図 = mCashManager.Get利用者情報(.FK_利用者).家族図
        End With
    End Sub
    Public Overrides Function GetDataClassType() As System.Type
        ' Me.GetType returns the runtime type, so a derived class reports its own type without
        ' overriding this.
        Return Me.GetType
    End Function

	Public Sub New()
		' Passes Nothing for the item list and fixes the table name that every instance made this
		' way is bound to.
		MyClass.New(Nothing, "T_アセスメント_ガイドライン02_家族状況")
	End Sub

	Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
		MyBase.New(itemList, tblName)
	End Sub

	''' <summary>
	''' Free text handed to PrintCell家族図 to draw inside the diagram frame.
	''' </summary>
	Public 家族図 As String
	Public 家族構成 As String
	''' <summary>
	''' Fields with suffixes _0 to _4 form five member rows. Printガイドライン prints row n of each column
	''' from the fields with suffix n, so the table has exactly five rows.
	''' </summary>
	Public 氏名_0 As String
	Public 氏名_1 As String
	Public 氏名_2 As String
	Public 氏名_3 As String
	Public 氏名_4 As String
	''' <summary>
	''' A row is marked as the main carer only when its value equals the exact string "介護者". Any
	''' other value, including Nothing, leaves the row unmarked.
	''' </summary>
	Public 介護者_0 As String
	Public 介護者_1 As String
	Public 介護者_2 As String
	Public 介護者_3 As String
	Public 介護者_4 As String
	Public 性別_0 As String
	Public 性別_1 As String
	Public 性別_2 As String
	Public 性別_3 As String
	Public 性別_4 As String
	Public 続柄_0 As String
	Public 続柄_1 As String
	Public 続柄_2 As String
	Public 続柄_3 As String
	Public 続柄_4 As String
	Public 同別居_0 As String
	Public 同別居_1 As String
	Public 同別居_2 As String
	Public 同別居_3 As String
	Public 同別居_4 As String
	Public 職の有無_0 As String
	Public 職の有無_1 As String
	Public 職の有無_2 As String
	Public 職の有無_3 As String
	Public 職の有無_4 As String
	Public 健康状態等_0 As String
	Public 健康状態等_1 As String
	Public 健康状態等_2 As String
	Public 健康状態等_3 As String
	Public 健康状態等_4 As String
	Public 生年月日_0 As Date
	Public 生年月日_1 As Date
	Public 生年月日_2 As Date
	Public 生年月日_3 As Date
	Public 生年月日_4 As Date
	Public 特記事項_0 As String
	Public 特記事項_1 As String
	Public 特記事項_2 As String
	Public 特記事項_3 As String
	Public 特記事項_4 As String

	''' <summary>
	''' These four blocks are wrapped line by line into the four columns of the lower support table.
	''' </summary>
	Public 支援提供者 As String
	Public 活用 As String
	Public 受けたい As String
	Public インフォーマル特記 As String

    ''' <summary>
    ''' pdList is ByRef and is reassigned to a new list, so the caller receives only this sheet's
    ''' cells; anything already in the caller's list is not kept. All coordinates are absolute, and
    ''' both tables span a total width of 1800.
    ''' </summary>
    Public Overrides Sub Printガイドライン(ByRef pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal printWidth As Short, ByVal grayColor As System.Drawing.Color, ByVal arg基準データ As cデータ_ガイドライン00_基準, ByVal argデータ_認定調査 As cデータ_利用者情報_認定調査票)

        Dim i As Integer

        pdList = New List(Of c印刷_Cell)

        Dim cs(0) As String

        ' Black box from x 0 to 150 that serves as the background of the section number.
        Dim w_cell As New c印刷_Cell
        pdList.Add(w_cell)

        With w_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = False
            .BackColor = Color.Black
            .left = 0
            .top = 0
            .height = 50
            .width = 150
        End With

        ' The white, frameless "2" at left 100 sits inside the black box (0 to 150), so it reads
        ' as white on black.
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .Text1 = "2"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .FontColor = Color.White
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 100
            .top = 0
            .height = 50
            .width = 150
        End With

        ' Starts at x 150, where the black box ends. The zero height with bottom alignment at top
        ' 48 sets the title on the box's lower edge.
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .Text1 = "家族状況とインフォーマルな支援の状況"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

            .NoFrame = True

            .left = 150
            .top = 48
            .height = 0

        End With

        '■家族構成と介護状況
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .Text1 = "■家族構成と介護状況"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 0
            .top = 60
            .height = 50
        End With


        '家族構成図
        Dim y As Integer
        ' y records this header row's top (120), and the layout below is stacked from it.
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .Text1 = "家族構成図"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター

            .NoFrame = False

            .left = 0
            .top = 120
            y = .top
            .height = 60
            .width = 750
            .BackColor = grayColor
        End With

        '家族の状況・問題点
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.右, 1)
        w_cell.Text1 = "家族の介護状況・問題点"
        w_cell.width = 1050

        '家族図枠
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .NoFrame = False

            .left = 0
            .top = y + 60
            y = .top
            .height = 800
            .width = 750
        End With

        ' Draws the stored diagram text starting from y = 180. The remaining numbers are passed as
        ' they are to PrintCell家族図.
        PrintCell家族図(pdList, 家族図, y, 10, 8, 36)

        '家族の状況・問題点
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.右, 1)
        w_cell.width = 1050

        Dim sss(0) As String
        ' Wraps at 35 characters per line. ReDim Preserve fixes the indices at 0 to 19: a short
        ' result is padded with Nothing, and lines past index 19 are dropped. Only indices 1 to 19
        ' are printed.
        sss = m印刷処理.MakeSentence(家族構成, 35, vbCrLf, False)
        ReDim Preserve sss(19)

        ' Copied in place, then restyled as a frameless 40-high text line at top y + 20 = 200.
        ' Left 770 sits 20 inside the right frame, which starts at 750.
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With w_cell
            .Fontsize = 8
            .FontName = "ＭＳ ゴシック"
            .FontBold = False
            .NoFrame = True
            .Text1 = sss(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .height = 40
            .top = y + 20
            .left = 770
        End With

        For i = 2 To 19
            w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
            w_cell.Text1 = sss(i)
        Next

        ' Zero-height dotted rules under the text lines. Top 240 is a fixed number, equal to y +
        ' 60 only while y is 180, so moving the header rows means changing it too.
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .AttrLineDot = True
            .FrameBold = 1
            .height = 0
            .BackColor = grayColor

            .left = 770
            .width = 1010
            .top = 240
        End With

        ' Sets tops to 240 + 40*i for i 0 to 18, that is 240, 280 and so on up to 960, spaced like
        ' the 40-high text lines.
        For i = 0 To 18
            w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
            w_cell.top = 240 + 40 * i
        Next


        '氏名／主たる介護者には※--------------------->

        '氏名／主たる介護者には※
        Dim ccTop As Integer
        ' ccTop = y + 800 = 980, the bottom edge of the diagram frame, where the member table
        ' header begins.
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .Text1 = "氏名／主たる介護者には※"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター


            .NoFrame = False

            .left = 0
            .top = y + 800
            ccTop = .top
            .height = 60
            .width = 500
            .BackColor = grayColor
        End With

        '続柄
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.右, 1)
        w_cell.Text1 = "続柄"
        w_cell.width = 250


        '同別居
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.右, 1)
        w_cell.Text1 = "同別居"
        w_cell.width = 130

        '職の有無
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.右, 1)
        w_cell.Text1 = "職の有無"
        w_cell.width = 140

        '健康状態等
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.右, 1)
        w_cell.Text1 = "健康状態等"
        w_cell.width = 260

        '特記事項
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.右, 1)
        w_cell.Text1 = "特記事項"
        w_cell.width = 520

        ' Three-line legend at ccTop − 50 = 930, inside the bottom of the diagram frame.
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .FontBold = False

            .Text1 = "女性＝○、男性＝□　横に分かれば年齢を記載"
            .Text2 = "本人＝◎、回"
            .Text3 = "死亡＝●、■　　同居＝〇で囲む"

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ


            .NoFrame = True

            .left = 10
            .top = ccTop - 50

        End With

        ' Empty framed cells for the name column, starting at ccTop + 60 = 1040. Together with the
        ' four downward copies they make five rows of 60.
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター

            .NoFrame = False

            .left = 0
            .top = ccTop + 60
            .height = 60
            .width = 500
        End With
        '氏名
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)


        ' Frameless text laid over the name frames. Its width of 370 leaves room for the gender
        ' mark at x 470.
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = 氏名_0
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .NoFrame = True

            .left = 0
            .top = ccTop + 60
            .height = 60
            .width = 370

        End With

        ' The ※ marks the carer. Other rows get a full-width space instead, so the names stay
        ' aligned.
        If 介護者_0 = "介護者" Then
            w_cell.Text1 = "※" & 氏名_0
        Else
            w_cell.Text1 = "　" & 氏名_0
        End If

        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        If 介護者_1 = "介護者" Then
            w_cell.Text1 = "※" & 氏名_1
        Else
            w_cell.Text1 = "　" & 氏名_1
        End If

        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        If 介護者_2 = "介護者" Then
            w_cell.Text1 = "※" & 氏名_2
        Else
            w_cell.Text1 = "　" & 氏名_2
        End If

        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        If 介護者_3 = "介護者" Then
            w_cell.Text1 = "※" & 氏名_3
        Else
            w_cell.Text1 = "　" & 氏名_3
        End If

        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        If 介護者_4 = "介護者" Then
            w_cell.Text1 = "※" & 氏名_4
        Else
            w_cell.Text1 = "　" & 氏名_4
        End If

        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            ' Left keeps only the first character. On Nothing, VB's Left returns an empty string,
            ' so a blank row prints nothing.
            .Text1 = Left(性別_0, 1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター


            .NoFrame = True

            ' x 470 lies inside the 0–500 name column, to the right of the 370-wide name text.
            .left = 470
            .top = ccTop + 60
            .height = 60
        End With


        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(性別_1, 1)
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(性別_2, 1)
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(性別_3, 1)
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(性別_4, 1)
        '続柄

        Dim loop3 As String() = {続柄_0, 続柄_1, 続柄_2, 続柄_3, 続柄_4}
        Dim acnt As Integer = 0
        For Each cI As String In loop3
            cs = m印刷処理.MakeSentence(cI, 6, vbCrLf, False)
            ReDim Preserve cs(2)
            If acnt = 0 Then
                w_cell = New c印刷_Cell
                pdList.Add(w_cell)
                With w_cell
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 8
                    .FontBold = False
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター

                    .NoFrame = False

                    .left = 500
                    .top = ccTop + 60
                    .height = 60

                    .width = 250

                End With
            Else
                w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
            End If

            w_cell.Text1 = cs(1)
            w_cell.Text2 = cs(2)


            acnt = acnt + 1

        Next

        '同別居
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            ' Only the first character is printed for living arrangement and, below, for job
            ' status.
            .Text1 = Left(同別居_0, 1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター


            .NoFrame = False

            .left = 750
            .top = ccTop + 60
            .height = 60
            .width = 130
        End With


        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(同別居_1, 1)
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(同別居_2, 1)
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(同別居_3, 1)
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(同別居_4, 1)


        '職の有無
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .Text1 = Left(職の有無_0, 1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター


            .NoFrame = False

            .left = 880
            .top = ccTop + 60
            .height = 60
            .width = 140
        End With


        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(職の有無_1, 1)

        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(職の有無_2, 1)

        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(職の有無_3, 1)

        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(職の有無_4, 1)

        '健康状態等
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            ' Health text is cut to 8 characters with no wrapping; the remainder is not printed.
            .Text1 = Left(健康状態等_0, 8)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター


            .NoFrame = False

            .left = 1020
            .top = ccTop + 60
            .height = 60
            .width = 260
        End With


        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(健康状態等_1, 8)

        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(健康状態等_2, 8)

        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(健康状態等_3, 8)

        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(健康状態等_4, 8)

        '特記事項
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            ' Notes are cut to 15 characters on a single line.
            .Text1 = Left(特記事項_0, 15)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター


            .NoFrame = False

            .left = 1280
            .top = ccTop + 60
            .height = 60
            .width = 520
        End With


        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(特記事項_1, 15)

        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(特記事項_2, 15)

        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(特記事項_3, 15)

        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
        w_cell.Text1 = Left(特記事項_4, 15)

        '下段　左上見出し
        Dim nexTop As Integer
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .Text1 = "■インフォーマルな支援活用状況"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 0
            ' ccTop + 370 = 1350 sets the lower heading below the five member rows that start at
            ' 1040. nexTop = 1420 is the top of the header row that follows.
            .top = ccTop + 370
            .height = 60
            nexTop = .top + 70
            .width = 600
        End With

        '下段　上　
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.右, 1)
        With w_cell
            .Fontsize = 8
            .FontBold = False
            .width = 650
            .Text1 = "(親戚・近隣・友人・同僚・ボランティア・地域の団体等)"
        End With

        ' Header widths 260 + 630 + 630 + 280 add up to 1800. The column edges are 0, 260, 890 and
        ' 1520.
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)
        With w_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .Text1 = "支援提供者"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター


            .NoFrame = False

            .left = 0
            .top = nexTop
            .height = 60
            .width = 260
            .BackColor = grayColor
        End With

        '下段　活用している支援内容　
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.右, 1)
        w_cell.Text1 = "活用している支援内容"
        w_cell.width = 630


        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.右, 1)
        w_cell.Text1 = "受けたい支援／必要と思われる支援"
        w_cell.width = 630

        '特記事項
        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.右, 1)
        w_cell.Text1 = "特記事項"
        w_cell.width = 280

        ' Body frames 580 high, from nexTop + 60 to nexTop + 640, which is 1480 to 2060 with
        ' nexTop = 1420.
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)

        With w_cell
            .NoFrame = False

            .left = 0
            .top = nexTop + 60
            .height = 580
            .width = 260
        End With

        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.右, 1)
        w_cell.width = 630

        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.右, 1)
        w_cell.width = 630

        w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.右, 1)
        w_cell.width = 280

        '支援提供者----------------------------------------------
        Dim css(0) As String

        css = m印刷処理.MakeSentence(支援提供者, 7, vbCrLf, False)

        ReDim Preserve css(14)

        w_cell = New c印刷_Cell

        With w_cell
            .Fontsize = 8
            .FontName = "ＭＳ ゴシック"
            .FontBold = False
            .NoFrame = True
            .Text1 = css(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .height = 40
            .top = nexTop + 40
            ' Left 20 is 20 inside the first column, which starts at 0.
            .left = 20

        End With

        ' Each downward copy takes the next wrapped line from the array.
        For i = 1 To 14
            w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
            w_cell.Text1 = css(i)
        Next
        '活用している支援内容--------------------------------
        Dim cs2(0) As String

        ' The 630-wide column wraps at 20 characters. Its text starts at x 280, which is the 260
        ' column edge plus 20.
        cs2 = m印刷処理.MakeSentence(活用, 20, vbCrLf, False)

        ReDim Preserve cs2(14)

        w_cell = New c印刷_Cell

        With w_cell
            .Fontsize = 8
            .FontName = "ＭＳ ゴシック"
            .FontBold = False
            .NoFrame = True
            .Text1 = cs2(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .height = 40
            .top = nexTop + 40
            .left = 280

        End With

        For i = 1 To 14
            w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
            w_cell.Text1 = cs2(i)
        Next

        '受けたい-----------------------------------------
        Dim cs3(0) As String

        ' Same 20-character wrap. Left 910 is the 890 column edge plus 20.
        cs3 = m印刷処理.MakeSentence(受けたい, 20, vbCrLf, False)

        ReDim Preserve cs3(14)

        w_cell = New c印刷_Cell

        With w_cell
            .Fontsize = 8
            .FontName = "ＭＳ ゴシック"
            .FontBold = False
            .NoFrame = True
            .Text1 = cs3(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .height = 40
            .top = nexTop + 40
            .left = 910

        End With

        For i = 1 To 14
            w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
            w_cell.Text1 = cs3(i)
        Next
        '----------------------------------------------------
        Dim cs4(0) As String

        ' Narrow notes column, wrapped at 7 like the provider column. Left 1540 is the 1520 column
        ' edge plus 20.
        cs4 = m印刷処理.MakeSentence(インフォーマル特記, 7, vbCrLf, False)

        ReDim Preserve cs4(14)

        w_cell = New c印刷_Cell

        With w_cell
            .Fontsize = 8
            .FontName = "ＭＳ ゴシック"
            .FontBold = False
            .NoFrame = True
            .Text1 = cs4(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .height = 40
            .top = nexTop + 40
            .left = 1540

        End With

        For i = 1 To 14
            w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
            w_cell.Text1 = cs4(i)
        Next

        ' Dotted rules are each 40 narrower than their column, here 260 − 40 = 220, and start 20
        ' inside it.
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)

        With w_cell
            .AttrLineDot = True
            .FrameBold = 1
            .height = 0
            .BackColor = grayColor

            .left = 20
            .width = 220
            .top = nexTop + 120
        End With

        ' Tops are nexTop + 120 + 40*i for i 0 to 12, that is 1540 to 2020 when nexTop is 1420.
        ' That keeps them above the 2060 bottom of the body frames.
        For i = 0 To 12
            w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
            w_cell.top = nexTop + 120 + 40 * i
        Next

        ' Rules for the first wide column: 630 − 40 = 590 wide, starting at 280.
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)

        With w_cell
            .AttrLineDot = True
            .FrameBold = 1
            .height = 0
            .BackColor = grayColor

            .left = 280
            .width = 590
            .top = nexTop + 120
        End With

        For i = 0 To 12
            w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
            w_cell.top = nexTop + 120 + 40 * i
        Next

        ' Rules for the second wide column, starting at 910 with the same 590 width.
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)

        With w_cell
            .AttrLineDot = True
            .FrameBold = 1
            .height = 0
            .BackColor = grayColor

            .left = 910
            .width = 590
            .top = nexTop + 120
        End With

        For i = 0 To 12
            w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
            w_cell.top = nexTop + 120 + 40 * i
        Next

        ' Rules for the notes column: 280 − 40 = 240 wide, starting at 1540.
        w_cell = New c印刷_Cell
        pdList.Add(w_cell)

        With w_cell
            .AttrLineDot = True
            .FrameBold = 1
            .height = 0
            .BackColor = grayColor

            .left = 1540
            .width = 240
            .top = nexTop + 120
        End With

        For i = 0 To 12
            w_cell = w_cell.CellCopy(w_cell, pdList, en.印刷セル_コピー方向.下, 1)
            w_cell.top = nexTop + 120 + 40 * i
        Next

    End Sub
End Class
