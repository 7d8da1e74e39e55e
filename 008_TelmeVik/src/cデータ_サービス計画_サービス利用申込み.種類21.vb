' Adds the 種類21 section of the service-use application printout to a shared list of print cells,
' using the public fields declared here as its data. printSyurui21 starts at a fixed top of 1100
' and draws a grey heading band. It then builds each row from a label cell, value cells made with
' CellCopy to the right or at the same spot, and a zero-height line cell along the row's bottom
' edge. Anchor variables (ii, jj, tmpCell) hold the cell the next row is placed below, so the
' order of these assignments decides the layout. It ends by handing the list to PrintParts主治医 at a
' fixed top of 1950.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports TelmeVik.Fc内包辞書
Imports fs = TelmeVik.fc辞書_要素ID
Imports TelmeVik.en
Imports TelmeVik.fc

Partial Public Class cデータ_サービス計画_サービス利用申込み
    Inherits cデータ_基本

    ''' <summary>
    ''' Two wished-for periods, each with a start and an end date. A date counts as empty when
    ''' mAdo.isNullDate says so, and the printout then shows blank padding in its place.
    ''' </summary>
    Public 種類21_利用希望日１から As Date
    Public 種類21_利用希望日１まで As Date
    Public 種類21_利用希望日２から As Date
    Public 種類21_利用希望日２まで As Date
    ''' <summary>
    ''' Compared only against the literal 有り; any other value, including empty, prints an open box
    ''' for transport.
    ''' </summary>
    Public 種類21_送迎サービス１ As String
    Public 種類21_送迎サービス２ As String
    ''' <summary>
    ''' These yes/no fields are matched exactly against 有り and 無し, and a value that is neither
    ''' leaves both marks open. Of the matching _テキスト fields, only the first 15 characters are
    ''' printed.
    ''' </summary>
    Public 種類21_機能障害_有無 As String
    Public 種類21_既往症_有無 As String
    Public 種類21_使用薬_有無 As String
    Public 種類21_アレルギー_有無 As String
    Public 種類21_機能障害_テキスト As String
    Public 種類21_既往症_テキスト As String
    Public 種類21_使用薬_テキスト As String
    Public 種類21_アレルギー_テキスト As String
    ''' <summary>
    ''' Matched against 戸建て, 高層住宅 and アパート; the free text in 自宅の状況_テキスト is appended after the marks.
    ''' </summary>
    Public 種類21_自宅の状況 As String
    Public 種類21_自宅の状況_テキスト As String
    Public 種類21_玄関までの段差_有無 As String
    Public 種類21_エレベーター_有無 As String
    Public 種類21_周辺に狭い路地_有無 As String

#Region "印刷処理"
    ''' <summary>
    ''' Appends the cells for this section to pdList in drawing order and returns nothing.
    ''' printWidth sets the right edge for the heading band and for every separator line.
    ''' </summary>
    Private Sub printSyurui21(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer)
        Dim xx As c印刷_Cell

        Dim Ret(0) As String
        ' Light grey used for the heading band and also passed on to PrintParts主治医.
        Dim color_inBorder As Color = Color.FromArgb(&HD4, &HD4, &HD4)
        Dim t2Width As Integer = 170
        Dim tHeight As Integer = 50
        Dim xLeft As Integer = 30
        Dim xLeft1 As Integer = 90
        Dim xLeft2 As Integer = 280
        Dim xLeft22 As Integer = 410
        ' The heading band runs from the outer margin xLeft to the right edge; for example, a
        ' printWidth of 1900 gives a band width of 1870.
        Dim pWidth As Integer = printWidth - xLeft
        Dim xDefault As Integer = 1100
        Dim x1 As String
        xx = New c印刷_Cell
        pdList.Add(xx)

        With xx
            ' The band is a frameless filled rectangle with no text; the title is a separate cell
            ' laid over it.
            .NoFrame = True
            .BackColor = color_inBorder
            .left = xLeft
            .top = xDefault
            .height = 30
            .width = pWidth
        End With
        ' The title cell sits on the band at the same top, indented to xLeft1. Its own near-white
        ' background makes the title stand apart from the grey.
        xx = New c印刷_Cell
        pdList.Add(xx)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .BackColor = Color.FromArgb(&HFE, &HFE, &HFE)
            .Text1 = "【利用申込内容】"
            .left = xLeft1
            .top = xDefault
            .height = 30
            .width = 300
        End With

        xx = New c印刷_Cell
        pdList.Add(xx)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望期間："
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = xLeft1
            ' The first content row starts 70 below the top of the heading band.
            .top = xDefault + 70
            .height = 50
            .width = 320
        End With
        Dim i As c印刷_Cell
        i = xx
        ' The first-choice period goes in a cell copied to the right of the label, so it shares
        ' the label's row position.
        xx = xx.CellCopy(xx, pdList, 印刷セル_コピー方向.右, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            Dim st As String = ""
            Dim en As String = ""
            If mAdo.isNullDate(Me.種類21_利用希望日１から) = False Then
                st = Me.種類21_利用希望日１から.和暦YMD(False)
            Else
                st = "      　　　　"
            End If
            If mAdo.isNullDate(Me.種類21_利用希望日１まで) = False Then
                en = Me.種類21_利用希望日１まで.和暦YMD(False)
            Else
                en = "      　　　　"
            End If
            ' Only slot 12 of this array is ever filled; it holds the day-count text.
            Dim sWeekdaysName(0 To 13) As String
            If mAdo.isNullDate(Me.種類21_利用希望日１から) = False And _
            mAdo.isNullDate(Me.種類21_利用希望日１まで) = False Then

                ' The day count includes both ends: from the 1st to the 3rd, DateDiff gives 2,
                ' plus 1 prints (3日間).
                sWeekdaysName(12) = Format(DateDiff("d", Me.種類21_利用希望日１から, Me.種類21_利用希望日１まで) + 1, "##0")
                sWeekdaysName(12) = "(" & sWeekdaysName(12) & "日間)"
            Else

                ' Without both dates no count can be made, so spaces hold its place in the line.
                sWeekdaysName(12) = "     　　"
            End If
            If Me.種類21_送迎サービス１ = "有り" Then
                x1 = "■送迎サービス利用"
            Else
                x1 = "□送迎サービス利用"
            End If
            .Text1 = "第１希望：" & st & "～" & en & sWeekdaysName(12) & x1
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .height = 50
        End With
        Dim ii As c印刷_Cell
        ' ii keeps the first-choice cell so that the second choice can be placed directly below
        ' it.
        ii = xx
        ' A copy at the same spot becomes the separator. Setting its height to 0 and moving its
        ' top to the old bottom edge turns it into a horizontal line under the row, stretched from
        ' xLeft1 to the right edge.
        xx = xx.CellCopy(xx, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - xLeft1
            .top = .top + .height
            .left = xLeft1
            .height = 0
        End With
        ' Copied below ii rather than below the line cell, so the second row lines up with the
        ' first value cell.
        xx = xx.CellCopy(ii, pdList, 印刷セル_コピー方向.下, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            Dim st As String = ""
            Dim en As String = ""
            If mAdo.isNullDate(Me.種類21_利用希望日２から) = False Then
                st = Me.種類21_利用希望日２から.和暦YMD(False)
            Else
                st = "      　　　　"
            End If
            If mAdo.isNullDate(Me.種類21_利用希望日２まで) = False Then
                en = Me.種類21_利用希望日２まで.和暦YMD(False)
            Else
                en = "      　　　　"
            End If
            Dim sWeekdaysName(0 To 13) As String
            If mAdo.isNullDate(Me.種類21_利用希望日２から) = False And _
            mAdo.isNullDate(Me.種類21_利用希望日２まで) = False Then

                sWeekdaysName(12) = Format(DateDiff("d", Me.種類21_利用希望日２から, Me.種類21_利用希望日２まで) + 1, "##0")
                sWeekdaysName(12) = "(" & sWeekdaysName(12) & "日間)"
            Else

                sWeekdaysName(12) = "     　　"
            End If

            ' Same box logic as the first choice, but read from the second transport field.
            If Me.種類21_送迎サービス２ = "有り" Then
                x1 = "■送迎サービス利用"
            Else
                x1 = "□送迎サービス利用"
            End If

            .Text1 = "第２希望：" & st & "～" & en & sWeekdaysName(12) & x1

            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .height = 50
        End With
        ii = xx
        ' Separator under the second choice; its width is worked out from its own left so that it
        ' reaches the right edge.
        xx = xx.CellCopy(ii, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - xx.left
            .top = .top + .height
            .height = 0
        End With
        ' The 身体の状況 heading goes below the second-choice row with 20 extra space, and its left is
        ' pulled back to xLeft1.
        xx = xx.CellCopy(ii, pdList, 印刷セル_コピー方向.下, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "身体の状況："
            .top = .top + 20
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .left = xLeft1
            .height = 50
        End With
        Dim jj As c印刷_Cell
        ' jj keeps the heading so that the separator under this row starts at the heading's left
        ' edge.
        jj = xx
        xx = xx.CellCopy(xx, pdList, 印刷セル_コピー方向.右, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "機能障害の有無："
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        Dim tmpCell As c印刷_Cell
        ' tmpCell keeps the 機能障害 label. The 既往症 label is later placed below it, so the condition
        ' labels stack in the column beside the heading.
        tmpCell = xx
        xx = xx.CellCopy(xx, pdList, 印刷セル_コピー方向.右, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11

            ' A filled circle marks the stored answer. Empty parentheses are printed as a frame
            ' for the detail text.
            If Me.種類21_機能障害_有無 = "有り" Then
                x1 = "○無し　●有り（　　　　　　　　　　　　　　　　）"
            ElseIf Me.種類21_機能障害_有無 = "無し" Then
                x1 = "●無し　○有り（　　　　　　　　　　　　　　　　）"
            Else
                x1 = "○無し　○有り（　　　　　　　　　　　　　　　　）"
            End If
            .Text1 = x1
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .width = 300
        End With

        ' The detail text is drawn in a second cell at the same position. Its leading spaces push
        ' it inside the parentheses of the previous cell, and Mid keeps at most the first 15
        ' characters.
        xx = xx.CellCopy(xx, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "　　　　　　　　 " & Mid(Me.種類21_機能障害_テキスト, 1, 15)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .width = 300
        End With
        ' The separator is copied from jj, the heading, so it begins at the heading's left and
        ' runs to printWidth.
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - xx.left
            .top = .top + .height
            .height = 0
        End With
        xx = xx.CellCopy(tmpCell, pdList, 印刷セル_コピー方向.下, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "既往症の有無："
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        jj = xx
        xx = xx.CellCopy(xx, pdList, 印刷セル_コピー方向.右, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11

            If Me.種類21_既往症_有無 = "有り" Then
                x1 = "○無し　●有り（　　　　　　　　　　　　　　　　）"
            ElseIf Me.種類21_既往症_有無 = "無し" Then
                x1 = "●無し　○有り（　　　　　　　　　　　　　　　　）"
            Else
                x1 = "○無し　○有り（　　　　　　　　　　　　　　　　）"
            End If
            .Text1 = x1
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .width = 300
        End With
        xx = xx.CellCopy(xx, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "　　　　　　　　 " & Mid(Me.種類21_既往症_テキスト, 1, 15)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .width = 300
        End With
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - xx.left
            .top = .top + .height
            .height = 0
        End With
        ' From here each label is placed below jj, which was just set to the previous label, so
        ' the stack continues downward.
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.下, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "使用薬の有無："
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        jj = xx
        xx = xx.CellCopy(xx, pdList, 印刷セル_コピー方向.右, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11

            If Me.種類21_使用薬_有無 = "有り" Then
                x1 = "○無し　●有り（　　　　　　　　　　　　　　　　）"
            ElseIf Me.種類21_使用薬_有無 = "無し" Then
                x1 = "●無し　○有り（　　　　　　　　　　　　　　　　）"
            Else
                x1 = "○無し　○有り（　　　　　　　　　　　　　　　　）"
            End If
            .Text1 = x1
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .width = 300
        End With
        xx = xx.CellCopy(xx, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "　　　　　　　　 " & Mid(Me.種類21_使用薬_テキスト, 1, 15)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .width = 300
        End With
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - xx.left
            .top = .top + .height
            .height = 0
        End With
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - xx.left
            .top = .top + .height
            .height = 0
        End With
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.下, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "アレルギーの有無："
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        jj = xx
        xx = xx.CellCopy(xx, pdList, 印刷セル_コピー方向.右, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11

            If Me.種類21_アレルギー_有無 = "有り" Then
                x1 = "○無し　●有り（　　　　　　　　　　　　　　　　）"
            ElseIf Me.種類21_アレルギー_有無 = "無し" Then
                x1 = "●無し　○有り（　　　　　　　　　　　　　　　　）"
            Else
                x1 = "○無し　○有り（　　　　　　　　　　　　　　　　）"
            End If
            .Text1 = x1
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .width = 300
        End With
        xx = xx.CellCopy(xx, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "　　　　　　　　 " & Mid(Me.種類21_アレルギー_テキスト, 1, 15)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .width = 300
        End With
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - xx.left
            .top = .top + .height
            .height = 0
        End With
        ' The home-situation heading goes below the allergy label with 20 extra space. It is moved
        ' back to xLeft1 with width 320, matching the earlier headings.
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.下, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "自宅周辺の状況："
            .left = xLeft1
            .top = .top + 20
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .height = 50
            .width = 320
        End With
        xx = xx.CellCopy(xx, pdList, 印刷セル_コピー方向.右, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11

            ' Three separate checks: a matching value fills exactly one mark, and any other value
            ' leaves all three open.
            If Me.種類21_自宅の状況 = "戸建て" Then
                x1 = "●戸建て　"
            Else
                x1 = "○戸建て　"
            End If
            If Me.種類21_自宅の状況 = "高層住宅" Then
                x1 = x1 & "●高層住宅　"
            Else
                x1 = x1 & "○高層住宅　"
            End If
            If Me.種類21_自宅の状況 = "アパート" Then
                x1 = x1 & "●アパート　"
            Else
                x1 = x1 & "○アパート　"
            End If

            .Text1 = "自宅：　" & x1 & "　　" & Me.種類21_自宅の状況_テキスト
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        jj = xx
        tmpCell = xx

        ' This separator starts from the value cell but is reset to xLeft1, so it spans the whole
        ' row, heading included.
        xx = xx.CellCopy(tmpCell, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - xLeft1
            .top = .top + .height
            .left = xLeft1
            .height = 0
        End With
        ' The step/elevator row goes below jj, the 自宅 value cell, so it is indented to the value
        ' column.
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.下, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11

            If Me.種類21_玄関までの段差_有無 = "有り" Then
                x1 = "○無し　●有り　"
            ElseIf Me.種類21_玄関までの段差_有無 = "無し" Then
                x1 = "●無し　○有り　"
            Else
                x1 = "○無し　○有り　"
            End If

            Dim x2 As String
            If Me.種類21_エレベーター_有無 = "有り" Then
                x2 = "○無し　●有り　"
            ElseIf Me.種類21_エレベーター_有無 = "無し" Then
                x2 = "●無し　○有り　"
            Else
                x2 = "○無し　○有り　"
            End If

            ' Both answers share one cell, each with its own pair of marks.
            .Text1 = "玄関までの段差： 　　" & x1 & "　エレベーター： " & x2
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        jj = xx
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - xx.left
            .top = .top + .height
            .height = 0
        End With
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.下, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11

            If Me.種類21_周辺に狭い路地_有無 = "有り" Then
                x1 = "○無し　●有り　"
            ElseIf Me.種類21_周辺に狭い路地_有無 = "無し" Then
                x1 = "●無し　○有り　"
            Else
                x1 = "○無し　○有り　"
            End If
            .Text1 = "自宅周辺に狭い路地： " & x1
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .width = 500
        End With
        jj = xx
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - xx.left
            .top = .top + .height
            .height = 0
        End With
        ' The request heading gets 50 extra space above it and a shorter height of 40.
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.下, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "依頼内容："
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .left = xLeft1
            .height = 40
            .width = 200
            .top = .top + 50
        End With
        '本文
        Ret = m印刷処理.MakeSentence(Me.備考, 34, vbNewLine, False)
        ' ReDim Preserve fixes the upper bound at 4, so lines past index 4 are dropped and missing
        ' ones become Nothing. This lets Ret(1) to Ret(4) always be read. Ret(0) is not printed
        ' here.
        ReDim Preserve Ret(4)
        ' The first line of 備考 text sits to the right of the request heading. Each of the next
        ' three lines goes below the previous one and gets its own separator.
        xx = xx.CellCopy(xx, pdList, 印刷セル_コピー方向.右, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = Ret(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With

        '備考
        jj = xx
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - xx.left
            .top = .top + .height
            .height = 0
        End With
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.下, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = Ret(2)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With
        jj = xx
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - xx.left
            .top = .top + .height
            .height = 0
        End With
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.下, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = Ret(3)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With
        jj = xx
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - xx.left
            .top = .top + .height
            .height = 0
        End With
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.下, 1)
        With xx
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = Ret(4)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With
        jj = xx
        xx = xx.CellCopy(jj, pdList, 印刷セル_コピー方向.同位置, 1)
        With xx
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - xx.left
            .top = .top + .height
            .height = 0
        End With
        ' The next part is placed at a fixed top of 1950, no matter where the rows above ended, so
        ' rows added here must end above that point or they overlap.
        PrintParts主治医(pdList, printWidth, xLeft, xLeft1, 1950, pWidth, color_inBorder)
    End Sub

#End Region

End Class
