' Lays out print cells for the medical insurance claim form: a footnote for the first page and the
' header of the insurer's copy. Each cell is built against pdList, and later cells are copied from
' earlier ones with CellCopy, so their order matters.
Option Explicit On
Option Strict On

Imports Microsoft.VisualBasic
Imports System.Data.SqlTypes
Imports TelmeVik.daoFactory
Imports System.Data.SqlClient
Imports TelmeVik.FC

Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本


#Region "医療請求書印刷"

    ''' <summary>
    ''' 様式第一 別表 のフッター部印刷
    ''' </summary>
    Private Sub Print様式第一_P1_Footer(ByVal i医療請求データリスト As cデータ_医療_保険請求, ByRef pdList As List(Of c印刷_Cell))

        Dim w As New c印刷_Cell(pdList)
        With w
            ' The top is measured from the portrait page height rather than the top margin.
            .top = mA4_たて_height + 120
            .left = mA4_左端_left + 60
            .width = 900
            .height = 40
            .NoFrame = True
            .FontSet(9, "ＭＳ ゴシック", False)
            .Text1 = "備考　この用紙は、日本工業規格A列4番とすること。"
        End With
    End Sub


    ''' <summary>
    ''' 様式第一 保険者提出用のヘッダー部印刷
    ''' </summary>
    Private Sub Print様式第一_P2_Header(ByVal i医療請求データリスト As cデータ_医療_保険請求, ByRef pdList As List(Of c印刷_Cell))
        Dim wCell As New c印刷_Cell

        ' 枠線
        wCell = New c印刷_Cell(pdList)
        With wCell
            .top = mA4_上端_top
            .left = mA4_左端_left
            .width = mA4_たて_width
            .height = mA4_たて_height
            .NoFrame = False
            .FrameBold = 8
        End With

        ' ステーションコード
        wCell = wCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With wCell
            .top = mA4_上端_top + 50
            .left = mA4_左端_left + 1000
            .height = 40
            .width = 360
            .NoFrame = True
            .FontSet(8, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "ステーションコード"
        End With

        ' The value cell is copied from the label, so it keeps the label's left edge and NoFrame
        ' setting.
        wCell = wCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With wCell
            .width = 500
            .height = 30
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .FontSet(10, "ＭＳ ゴシック", False)
            ' For example, prefecture number 13 and station code 1234567 print as "13 - 1234567".
            .Text1 = i医療請求データリスト.都道府県番号 & " - " & i医療請求データリスト.訪問看護ステーションコード
            .WithUnderLine = 4
        End With

    End Sub

#End Region

End Class
