''' <summary>
''' Holds the housing fields of one guideline record and draws them as one printed section: dwelling
''' type, tenure, room, toilet, bath, mobility aids, appliances and free-text surroundings. New
''' records come through the interface members. Createデータインスタンス makes a blank instance bound to the
''' T_アセスメント_ガイドライン04_住居の状況 table, then SetParamaterTo関連データAt新規作成時 copies the user key, name and
''' registration number from the baseline record. Printガイドライン appends positioned cells to pdList,
''' anchoring most rows on the section title's top, and finally registers the list with m印刷処理. Each
''' stored string is compared literally with its printed label to choose a filled or an empty mark,
''' so a value that differs in any character, including full-width ones, prints as unselected.
''' </summary>
Public Class cデータ_ガイドライン04_住居の状況
    Inherits Abstractデータ_アセスメント_ガイドライン
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' Matched exactly against "１戸建て" and "集合住宅" (full-width digit); any other value leaves both
    ''' boxes empty.
    ''' </summary>
    Public 住居 As String
    Public 住居分類 As String
    Public 住居その他 As String
    Public 居室等の状況_ア As String
    Public 居室等の状況_イ As String
    ''' <summary>
    ''' Free text printed inside the "その他(…)階" floor option; it is shown whenever it is non-empty,
    ''' whatever 居室等の状況_イ holds.
    ''' </summary>
    Public c04居室等の状況_イ_コンボ As String
    ''' <summary>
    ''' Compared with "あり" and "なし", although the printed labels are 有 and 無.
    ''' </summary>
    Public 居室等の状況_イ_エレベーター As String
    Public 居室等の状況_ウ As String
    Public 居室等の状況_ウ_他 As String
    Public 居室等の状況_ウ_テキスト As String
    Public 居室等の状況_エ As String
    Public 居室等の状況_オ As String
    Public 居室等の状況_カ As String
    Public トイレ_ア As String
    Public トイレ_ア_テキスト As String
    Public トイレ_イ As String
    Public トイレ_ウ As String
    Public 浴室_ア As String
    Public 浴室_イ As String
    Public 浴室_ウ As String
    ''' <summary>
    ''' The ten Boolean aid flags are read only through the kosuzu array in Printガイドライン, where row 0
    ''' is outdoor and row 1 is indoor.
    ''' </summary>
    Public 室外_車いす As Boolean
    Public 室外_電動車いす As Boolean
    Public 室外_杖 As Boolean
    Public 室外_歩行器 As Boolean
    Public 室外_その他 As Boolean
    Public c04室外_その他_テキスト As String
    Public 室内_車いす As Boolean
    Public 室内_電動車いす As Boolean
    Public 室内_杖 As Boolean
    Public 室内_歩行器 As Boolean
    Public 室内_その他 As Boolean
    Public c04室内_その他_テキスト As String
    Public 洗濯機 As String
    Public 湯沸器 As String
    Public 冷蔵庫 As String
    Public 周辺環境 As String

    ''' <summary>
    ''' Read with Val: 1 ticks "使用している", 2 ticks "使用していない"; empty or non-numeric text gives 0 and
    ''' leaves both boxes empty.
    ''' </summary>
    Public 室外_福祉機器使用 As String
    Public 室内_福祉機器使用 As String


    ''' <summary>
    ''' Shadows hides any same-named base member, so callers reach this version through the
    ''' interface or a reference of this class. It returns a fresh record that uses the default
    ''' table name.
    ''' </summary>
    Public Shadows Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_ガイドライン04_住居の状況
    End Function

    ''' <summary>
    ''' DirectCast throws InvalidCastException unless ParentData is a cデータ_ガイドライン00_基準 or derives
    ''' from it, so only the baseline record may be passed as parent.
    ''' </summary>
    Public Shadows Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        With DirectCast(ParentData, cデータ_ガイドライン00_基準)
            Me.FK_利用者 = .FK_利用者
            Me.氏名 = .氏名
            Me.登録seq番号 = .登録seq番号
        End With
    End Sub
    ''' <summary>
    ''' Me.GetType returns the runtime type, so a subclass reports its own type rather than this
    ''' one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
    Public Sub New()
        ' Passes Nothing as the item list; the table name fixed here is the one every instance
        ' made by Createデータインスタンス is bound to.
        Me.New(Nothing, "T_アセスメント_ガイドライン04_住居の状況")
    End Sub
    Public Sub New(ByVal itemList As System.Collections.Generic.List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

#Region "印刷処理"

    ''' <summary>
    ''' Builds the whole section as cells in pdList in drawing-unit coordinates. Most tops are
    ''' offsets from okahoTop (1228, the title's top), so moving the title moves the body. The
    ''' special-notes block uses absolute tops (2160/2170), and the black title bar uses 1180.
    ''' grayColor fills the header cells; arg基準データ and argデータ_認定調査 are not read here.
    ''' </summary>
    Overrides Sub Printガイドライン(ByRef pdList As List(Of c印刷_Cell), _
    ByVal printWidth As Short, _
    ByVal grayColor As Color, _
    ByVal arg基準データ As cデータ_ガイドライン00_基準, _
    ByVal argデータ_認定調査 As cデータ_利用者情報_認定調査票)

        Dim title(0 To 0) As String
        Dim i, j, n, txtLine As Integer
        Dim k As String
        Dim okahoTop As Integer
        Dim c As c印刷_Cell
        Dim boxRegular As String
        Dim sentence() As String
        '項目名-------------------------------------------------------------------------
        '-------------------------------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        ' Black bar that backs the section number drawn next; the number cell is frameless with
        ' white text at left 100, inside this 150-wide bar.
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = False
            .BackColor = Color.Black
            .left = 0
            .top = 1180
            .height = 50
            .width = 150
        End With
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .Text1 = "4" '項目No.
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .FontColor = Color.White
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 100
            .top = 1180
            .height = 50
            .width = 150
        End With
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .Text1 = "住居等の状況"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 150
            .top = 1228
            ' Captures 1228 as the anchor for all later relative tops. The height of 0 with bottom
            ' alignment makes the text sit on that line.
            okahoTop = .top
            .height = 0
            .width = CInt(printWidth)
        End With

        '-------------------------------------------------------------------------------------------------------------
        '1行目---------------------------------------------------------------------------------
        '-------------------------------------------------------------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "１戸建て"
            ' Filled square for the stored choice and empty square otherwise; the same pattern
            ' repeats for every checkbox below.
            If 住居 = "１戸建て" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 10
            ' Row 1 sits at 1228 + 40 = 1268.
            .top = CInt(okahoTop + 40)
            .height = 45
            .width = 300
        End With
        ' Copies the previous cell to its right, keeping font and height, so only text and width
        ' need changing. This pattern builds each horizontal run of options.
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "集合住宅"
        If 住居 = "集合住宅" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If

        '2行目-----------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "賃貸"
            ' Tenure options are marked by WithCircle = 20 around the word instead of a box. The
            ' else branch sets 0 explicitly so the copied cells do not inherit a circle from the
            ' previous option.
            If 住居分類 = "賃貸" Then
                .WithCircle = 20
            Else
                .WithCircle = 0 '追加20061004 方法があっているか不明
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 10
            .top = CInt(okahoTop + 40 * 2)
            .height = 45
            .width = 70
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        ' Narrow 35-wide "・" cells separate the tenure words.
        c.Text1 = "・"
        c.width = 35
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "所有"
        If 住居分類 = "所有" Then
            c.WithCircle = 20
        Else
            c.WithCircle = 0 '追加20061004 方法があっているか不明
        End If
        c.width = 70

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "・"
        c.width = 35
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "給与住宅"
        If 住居分類 = "給与住宅" Then
            c.WithCircle = 20
        Else
            c.WithCircle = 0 '追加20061004 方法があっているか不明
        End If
        c.width = 140

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "・"
        c.width = 35
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "公営住宅"
        If 住居分類 = "公営住宅" Then
            c.WithCircle = 20
        Else
            c.WithCircle = 0
        End If
        c.width = 140

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "・"
        c.width = 35
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "その他（　　　　　　　　）"
        ' Shows the stored free text inside the brackets only when "その他" is chosen. If that text
        ' is empty, it restores the blank full-width placeholder so the bracket width stays the
        ' same.
        If 住居分類 = "その他" Then
            c.WithCircle = 20
            c.Text1 = "その他（" & 住居その他 & ")"
            If 住居その他 = "" Then
                c.Text1 = "その他（　　　　　　　　）"
            End If
        Else
            c.WithCircle = 0
        End If
        c.width = 105

        '３行目-----------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "専用居室あり"
            If 居室等の状況_ア = "専用居室あり" Then
                .Text1 = "ア.■" & .Text1
            Else
                .Text1 = "ア.□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 80
            ' The room block starts at 1228 + 140 = 1368, the top of the 300-high 居室等 band drawn
            ' later. Its rows step by 50: 1368, 1418, 1468, and so on.
            .top = CInt(okahoTop + 140)
            .height = 50
            .width = 400
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "専用居室なし"
        If 居室等の状況_ア = "専用居室なし" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If

        '４行目----------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "１階"
            If 居室等の状況_イ = "１階" Then
                .Text1 = "イ.■" & .Text1
            Else
                .Text1 = "イ.□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 80
            .top = CInt(okahoTop + 140 + 50)
            .height = 50
            .width = 150
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "２階"
        If 居室等の状況_イ = "２階" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 100

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "その他"
        If 居室等の状況_イ = "その他" Then
            ' k holds the mark so that both text variants below can prefix it.
            k = "■"
        Else
            k = "□"
        End If

        ' Example: c04居室等の状況_イ_コンボ = "3" with 居室等の状況_イ = "１階" prints "□その他(3)階". The floor text
        ' appears even when the box is unchecked.
        If c04居室等の状況_イ_コンボ <> "" Then
            c.Text1 = k & "その他(" & c04居室等の状況_イ_コンボ & ")階"
        Else
            c.Text1 = k & "その他(　　)階"
        End If

        c.width = 270

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "⇒エレベーター"
        ' Shifts the elevator label 20 units further right than a plain right copy would place it.
        c.left += 20
        c.width = 250
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "有"
        If 居室等の状況_イ_エレベーター = "あり" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 100
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "無"

        If 居室等の状況_イ_エレベーター = "なし" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 150

        '5行目------------------------------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "布団"
            If 居室等の状況_ウ = "布団" Then
                .Text1 = "ウ.■" & .Text1
            Else
                .Text1 = "ウ.□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 80
            .top = CInt(okahoTop + 140 + 100)
            .height = 50
            .width = 150
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "ベッド⇒"
        If 居室等の状況_ウ = "ベッド" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 170

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "固定式"
        ' 居室等の状況_ウ_他 stores the bed subtype and is also compared with "その他" on the next row, so
        ' one value selects one of four boxes across two rows.
        If 居室等の状況_ウ_他 = "固定式" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 150

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "ギャッチ"
        If 居室等の状況_ウ_他 = "ギャッチ" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 200

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "電動"
        If 居室等の状況_ウ_他 = "電動" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 150


        '６行目-----------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "その他"
            If 居室等の状況_ウ_他 = "その他" Then
                boxRegular = "■"
            Else
                boxRegular = "□"
            End If
            ' The free text is printed whenever it is non-empty, independently of the checkbox; an
            ' empty value keeps the blank placeholder width.
            If 居室等の状況_ウ_テキスト = "" Then
                .Text1 = boxRegular & c.Text1 & "(　　　　　　　　　)"
            Else
                .Text1 = boxRegular & c.Text1 & "(" & 居室等の状況_ウ_テキスト & ")"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            ' Indented to 210 so the line sits under the bed options rather than the ア–オ column at
            ' 80.
            .left = 210
            .top = CInt(okahoTop + 140 + 150)
            .height = 50
            .width = 400
        End With

        ' ７行目---------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "エ.陽あたり"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 80
            ' Rows エ and オ continue the 50-unit step: 1228 + 340 = 1568 and 1228 + 390 = 1618.
            .top = CInt(okahoTop + 140 + 200)
            .height = 50
            .width = 200

        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "良"
        If 居室等の状況_エ = "良" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 100

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "普通"
        If 居室等の状況_エ = "普通" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 150

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "悪"
        If 居室等の状況_エ = "悪" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 100

        '8行目-----------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "オ.暖房"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 80
            .top = CInt(okahoTop + 140 + 250)
            .height = 50
            .width = 150
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "あり"
        If 居室等の状況_オ = "あり" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 100

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "なし"
        If 居室等の状況_オ = "なし" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 200

        '9行目--------------------------------------------------------------
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        ' Cooling continues on the heating row, to the right of the 200-wide "なし" cell, instead of
        ' starting a new line.
        c.Text1 = "カ.冷房"
        c.width = 150

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "あり"
        If 居室等の状況_カ = "あり" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 100

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "なし"
        If 居室等の状況_カ = "なし" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 100

        '10行目-----------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "オ.暖房"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 80
            .top = CInt(okahoTop + 140 + 250)
            .height = 50
            .width = 150
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "あり"
        If 居室等の状況_オ = "あり" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 100

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "なし"
        If 居室等の状況_オ = "なし" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 200

        '11行目-----------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "ア."
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 85
            ' The toilet block starts at 1228 + 450 = 1678, ten units below the トイレ band top (1228
            ' + 140 + 300 = 1668).
            .top = CInt(okahoTop + 450)
            .height = 50
            .width = 50
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "和式"
        If トイレ_ア = "和式" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 150

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "洋式"
        If トイレ_ア = "洋式" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 200
        '12行目----------------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            ' A full-width space stands in for a letter so this row's option lines up with the ア
            ' row above.
            .Text1 = "　 "
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 85
            .top = CInt(okahoTop + 500)
            .height = 50
            .width = 50
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "その他"
        ' Unlike the room rows, the toilet free text is printed only when "その他" is selected;
        ' otherwise the blank placeholder is used.
        If トイレ_ア = "その他" Then
            c.Text1 = "■" & c.Text1 & "(" & トイレ_ア_テキスト & ")"
            If トイレ_ア_テキスト = "" Then
                c.Text1 = "■その他(　　　　)"
            End If
        Else
            c.Text1 = "□" & c.Text1 & "(　　　　)"
        End If
        c.width = 150


        '14行目----------------------------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "イ.手すり"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 85
            .top = CInt(okahoTop + 550)
            .height = 50
            .width = 200
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "あり"
        If トイレ_イ = "あり" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 100

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "なし"
        If トイレ_イ = "なし" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 200
        '15行目----------------------------------------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "ウ.トイレまでの段差"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 85
            ' 40 × 15 = 600, giving 1828, which is the next 50-unit step after 1228 + 550 = 1778.
            .top = CInt(okahoTop + 40 * 15)
            .height = 50
            .width = 350
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "あり"
        If トイレ_ウ = "あり" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 100

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "なし"
        If トイレ_ウ = "なし" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 200

        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "ア."
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 85
            ' The bath block starts at 1228 + 660 = 1888. The 浴室 band begins at 1868 (1668 + 200)
            ' and is 190 high.
            .top = CInt(okahoTop + 660)
            .height = 50
            .width = 50
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "自宅にあり"
        If 浴室_ア = "自宅にあり" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 250

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "自宅になし"
        If 浴室_ア = "自宅になし" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 150


        '18行目----------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "イ.手すり"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 85
            .top = CInt(okahoTop + 710)
            .height = 50
            .width = 200
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "あり"
        If 浴室_イ = "あり" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 100

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "なし"
        If 浴室_イ = "なし" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 200

        '19行目----------------------------------------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "ウ.浴室までの段差"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 85
            ' 40 × 19 = 760, giving 1988, which is again 50 below the handrail row at 1228 + 710 =
            ' 1938.
            .top = CInt(okahoTop + 40 * 19)
            .height = 50
            .width = 350
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "あり"
        If 浴室_ウ = "あり" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 100

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "なし"
        If 浴室_ウ = "なし" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        c.width = 200

        ' Packs outdoor (row 0) and indoor (row 1) values so the loop below can draw both blocks
        ' with one body: column 0 is the use code and column 1 is the "その他" text.
        Dim kita(1, 1) As String
        kita(0, 0) = 室外_福祉機器使用
        kita(0, 1) = c04室外_その他_テキスト
        kita(1, 0) = 室内_福祉機器使用
        kita(1, 1) = c04室内_その他_テキスト

        ' Columns are ordered 車いす, 杖, その他, 電動車いす, 歩行器, which matches how the loop reads them: the
        ' first three go down the left column and the last two go down the right column.
        Dim kosuzu(1, 4) As Boolean
        kosuzu(0, 0) = 室外_車いす
        kosuzu(0, 1) = 室外_杖
        kosuzu(0, 2) = 室外_その他
        kosuzu(0, 3) = 室外_電動車いす
        kosuzu(0, 4) = 室外_歩行器
        kosuzu(1, 0) = 室内_車いす
        kosuzu(1, 1) = 室内_杖
        kosuzu(1, 2) = 室内_その他
        kosuzu(1, 3) = 室内_電動車いす
        kosuzu(1, 4) = 室内_歩行器
        '住まいの状況－福祉機器
        n = 0
        ' Runs twice: n = 0 draws the outdoor block at 1228 + 450 = 1678, and n = 1 draws the
        ' indoor block at 1878. Each lands in one of the two 195-high boxes that start at 1668.
        Do
            c = New c印刷_Cell
            pdList.Add(c)
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .FontBold = False
                .Text1 = "福祉機器"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 740
                If n = 0 Then
                    .top = CInt(okahoTop + 450)
                Else
                    .top = CInt(okahoTop + 450 + 200)
                End If
                .height = 30
                .width = 150
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            With c
                If Val(kita(n, 0)) = 1 Then
                    .Text1 = "■"
                Else
                    .Text1 = "□"
                End If
                .Text1 &= "使用している"
                .width = 180
            End With
            Dim d As c印刷_Cell
            ' This overload copies to the right without the source argument, placing "使用していない"
            ' beside the 180-wide "使用している" cell on the same line.
            d = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With d
                If Val(kita(n, 0)) = 2 Then
                    .Text1 = "■"
                Else
                    .Text1 = "□"
                End If

                .Text1 &= "使用していない"
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            With c
                .Text1 = "↓使用している場合"
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            With c
                .Text1 = "車いす"
                If kosuzu(n, 0) = True Then
                    c.Text1 = "■" & c.Text1
                Else
                    c.Text1 = "□" & c.Text1
                End If
            End With
            ' Keeps the 車いす cell so the right-hand column can start on the same line after the
            ' left column has moved two rows further down.
            d = c
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            c.Text1 = "杖"
            If kosuzu(n, 1) = True Then
                c.Text1 = "■" & c.Text1
            Else
                c.Text1 = "□" & c.Text1
            End If

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            Dim sonota7 As String = ""
            If kita(n, 1) <> "" Then
                ' Only the first 7 characters fit the bracket: "ABCDEFGHIJ" prints as
                ' "その他(ABCDEFG)". Empty text becomes 14 half-width spaces, so the brackets keep a
                ' visible width.
                sonota7 = Left(kita(n, 1), 7)
            Else
                sonota7 = Space(14)
            End If

            If kosuzu(n, 2) = True Then
                c.Text1 = "■" & "その他(" & sonota7 & ")"
            Else
                c.Text1 = "□" & "その他(" & sonota7 & ")"
            End If


            c = d.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With c
                .Text1 = "電動車いす"
                If kosuzu(n, 3) = True Then
                    c.Text1 = "■" & c.Text1
                Else
                    c.Text1 = "□" & c.Text1
                End If
                ' Overrides the right-copy position with 890 so 電動車いす starts 150 right of the 740
                ' column in both blocks.
                .left = 890
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            c.Text1 = "歩行器"
            If kosuzu(n, 4) = True Then
                c.Text1 = "■" & c.Text1
            Else
                c.Text1 = "□" & c.Text1
            End If

            n = n + 1
        Loop While n <= 1

        '21行目----------------------------------------

        ' 洗濯機 湯沸器 冷蔵庫


        '21行目----------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "洗濯機"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = 110
            ' Label row at 1228 + 830 = 2058, the top of the 100-high 諸設備 band. Labels and blank
            ' boxes abut: 洗濯機 110–230, blank 230–450, 湯沸器 450–570, blank 570–790, 冷蔵庫 790–910.
            .top = CInt(okahoTop + 830)
            .height = 100
            .width = 120
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = ""
        c.width = 220

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "湯沸器"
        c.width = 120

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = ""
        c.width = 220

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "冷蔵庫"
        c.width = 120

        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "あり"
            If 洗濯機 = "あり" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            ' Checkboxes start at 230 so the 洗濯機 pair falls inside the first blank box; they sit
            ' at 2088, thirty below the labels.
            .left = 230
            .top = CInt(okahoTop + 860)
            .height = 50
            .width = 100
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "なし"
        If 洗濯機 = "なし" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "あり"
        If 湯沸器 = "あり" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If
        ' Jumps to 570, the start of the second blank box, because a plain right copy would land
        ' at 430, just after the 洗濯機 "なし" cell.
        c.left = 570

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "なし"
        If 湯沸器 = "なし" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "あり"
        If 冷蔵庫 = "あり" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If

        ' Moves the 冷蔵庫 pair to 910, immediately right of its label.
        c.left = 910

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        c.Text1 = "なし"
        If 冷蔵庫 = "なし" Then
            c.Text1 = "■" & c.Text1
        Else
            c.Text1 = "□" & c.Text1
        End If

        '22行目--------------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "〔周辺環境・立地環境・その他住居に関する特記事項〕"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 10
            ' Absolute top 2160 is just below the 諸設備 band, which ends at 2058 + 100 = 2158.
            .top = 2160
            .height = 50
            .width = 100
        End With

        'Me.周辺環境を字数印刷
        ReDim sentence(0)
        ' The returned array is treated as one string per printed line of 周辺環境.
        sentence = m印刷処理.MakeSentence(周辺環境, 61, vbCrLf, False)
        ' ReDim Preserve makes indices 0 through 10 always exist, so the loop below cannot go out
        ' of range on short text; any lines past index 10 are dropped.
        ReDim Preserve sentence(0 To 10)
        ' This template cell is not added to pdList itself; each downward copy inherits its font
        ' and 40 height, and the first copy lands below 2170.
        c = New c印刷_Cell
        With c
            .Fontsize = 8
            .FontName = "ＭＳ ゴシック"
            .FontBold = False
            .NoFrame = True
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 40
            .top = 2170
            .left = 20
        End With

        txtLine = 1
        ' Prints elements 1 to 10 as ten stacked 40-high lines; element 0 is not printed.
        Do
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            c.Text1 = sentence(txtLine)
            txtLine += 1
        Loop While txtLine <= 10

        '23行目----------------------------------------------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .NoFrame = False
            .left = 0
            ' Outer frame bands stack downward from 1248: 120 (rows 1–2, to 1368), 300 (room, to
            ' 1668), 200 and 190 at width 650 (toilet and bath, to 2058), 100 (appliances, to
            ' 2158) and 450 at full width 1800 (special notes).
            .top = CInt(okahoTop + 20)
            .height = 120
            .width = 1130
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.height = 300
        c.width = 1130

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.height = 200
        ' The toilet and bath bands stop at 650 because the mobility-aid header and boxes fill
        ' 650–1130 beside them.
        c.width = 650


        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.height = 190
        c.width = 650
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.height = 100
        c.width = 1130
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.height = 450
        c.width = 1800

        '項目名　小項目名----------------------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = 0
            .top = CInt(okahoTop + 20 + 120)
            .height = 300
            .width = 80
            ' Gray left header column beside the room, toilet and bath bands. Only the last cell
            ' gets text, and it is widened to 110. The others receive stacked single-character
            ' labels drawn later.
            .BackColor = grayColor
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.height = 200

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.height = 190

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.height = 100
        c.width = 110
        c.Text1 = "諸設備"


        '項目名　大項目名----------------------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = 650
            ' Spans both the toilet and bath bands: 300 below 1368 is 1668, and 200 + 190 = 390 in
            ' height.
            .top = CInt(okahoTop + 20 + 120 + 300)
            .height = 390
            .width = 40
            .BackColor = grayColor
        End With
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = 690
            .top = CInt(okahoTop + 20 + 120 + 300)
            ' Two 195-high label cells (outdoor, then indoor) fill that 390 height; they are left
            ' white, unlike the gray cell beside them.
            .height = 195
            .width = 40
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)

        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = 730
            .top = CInt(okahoTop + 20 + 120 + 300)
            .height = 195
            ' Width 1130 − 730 = 400, so the content boxes end exactly at the right edge of the
            ' left-hand frame.
            .width = 1130 - .left
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)

        '項目名　中項目名（横書き）----------------------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = True
            .Text1 = "家屋(居室を含む)見取り図 ※段差には▲を記入"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = 1130
            .top = CInt(okahoTop + 20)
            .height = 60
            .width = 670
            .BackColor = grayColor
        End With
        ' The drawing area runs from 1308 down to 2158, matching the bottom of the 諸設備 band. Its
        ' background is reset to white because the copy inherits the gray header fill.
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = ""
        c.height = 850
        c.BackColor = Color.White

        '--------------------------------------------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            ' AttrLine with height 0 gives a horizontal rule. Starting at 1134 with width 664
            ' keeps it 4 units inside the 1130–1800 box. Tops run from 1388 down to 1388 + 78 × 9
            ' = 2090, ten rules in all.
            .AttrLine = True
            .left = 1134
            .top = CInt(okahoTop + 160)
            .height = 0
            .width = 664
            .BackColor = grayColor
        End With
        For i = 1 To 9
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            c.top = CInt(okahoTop + 160 + 78 * i)
        Next
        '-------------------------------------------------------------------------------------
        Dim gakuboxX As Integer = 82
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .AttrLine = True
            ' Width 0 gives vertical rules, each 850 high from 1308. The first sits at 1134 + 82 =
            ' 1216, and the loop places six more at 1140 + 82 + 82j, that is 1304, 1386 and so on
            ' up to 1714.
            .left = 1134 + gakuboxX
            .top = CInt(okahoTop + 80)
            .height = 850
            .width = 0
            .BackColor = grayColor
        End With
        For j = 1 To 6
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            c.left = 1140 + gakuboxX + gakuboxX * j
        Next

        '項目名　中項目名（縦書き）----------------------------------------------------------------------

        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .Text1 = "居"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 30
            ' Vertical labels are built one character per 30-high cell stacked downward; 居室等の状況
            ' fills 1428 to 1608, inside the 1368–1668 band.
            .top = CInt(okahoTop + 200)
            .height = 30
            .width = 30
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "室"
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "等"
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "の"
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "状"
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "況"

        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .Text1 = "ト"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 30
            .top = CInt(okahoTop + 500)
            .height = 30
            .width = 30
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "イ"
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "レ"

        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .Text1 = "浴"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 30
            .top = CInt(okahoTop + 700)
            .height = 30
            .width = 30
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        ' A full-width space cell spreads 浴 and 室 over three slots so the label spans more of its
        ' band.
        c.Text1 = "　"
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "室"

        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .Text1 = "移"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            ' Placed at 655 inside the gray 40-wide cell at 650. The nine characters from 1728 run
            ' across the 390-high mobility-aid header.
            .left = 655
            .top = CInt(okahoTop + 500)
            .height = 30
            .width = 30
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "動"
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "用"
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "福"
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "祉"
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "機"
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "器"
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "の"
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "有"
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "無"

        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .Text1 = "室"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 695
            ' 室外 labels the upper 195-high box (1668–1863); 室内 below starts at 1928, inside the
            ' lower box.
            .top = CInt(okahoTop + 500)
            .height = 30
            .width = 30
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "　"
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "外"

        '項目名　中項目名（縦書き）----------------------------------------------------------------------
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .Text1 = "室"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 695
            .top = CInt(okahoTop + 700)
            .height = 30
            .width = 30
        End With

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "　"

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "内"

        ' Registers this page's cell list in the module-level collection that m印刷処理 holds for
        ' printing.
        m印刷処理.PrintDataListOfList.Add(pdList)
    End Sub
#End Region

End Class
