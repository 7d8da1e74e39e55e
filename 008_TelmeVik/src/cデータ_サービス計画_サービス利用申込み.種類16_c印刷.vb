' Lays out the "service-use application" block of the printed plan as a list of print cells, and
' defines the printer class that feeds that data into the shared plan-printing base. printSyurui16
' appends cells to pdList in drawing order, starting from a fixed top of 1100. Each label row gets
' value cells beside it and a zero-height ruled line under it. The remarks text is wrapped into at
' most four printed lines, and the attending-physician block is then added at top 1750. The
' printer class builds its dialog on demand and takes its data either from the object it was given
' or from a reload by key.
Option Strict Off
Option Explicit On

Partial Public Class cデータ_サービス計画_サービス利用申込み
    Inherits cデータ_基本

    '以下項目は個人ファイルの項目

    Private Sub printSyurui16(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal printWidth As Integer)

        ' Holds the remarks text wrapped into lines, filled at the "依頼内容" row.
        Dim wPrint(0) As String
        '変数定義
        Dim mGrayColor As System.Drawing.Color
        Dim mheightL As Integer
        Dim mheightM As Integer
        Dim mheightS As Integer
        Dim mleftwaku As Integer
        Dim mleft2progressno As Integer
        Dim mleft2weekday As Integer
        Dim mright2weekday As Integer
        Dim mrightwaku As Integer
        Dim mtop0 As Integer

        ' Light gray used for the section's header band and passed on to the physician block.
        mGrayColor = System.Drawing.Color.FromArgb(CType(212, Byte), CType(212, Byte), CType(212, Byte))

        mheightL = 170
        mheightM = 50
        mheightS = 30

        mleftwaku = 30
        mleft2progressno = 90
        mleft2weekday = 280
        mright2weekday = 410
        ' Used as the band's width, not its right edge: with printWidth 800 the band starts at 30
        ' with width 770, so it ends at 800.
        mrightwaku = printWidth - mleftwaku
        mtop0 = 1100

        Dim wStr希望曜日第1 As String
        Dim wStr希望曜日第2 As String
        Dim wStr希望曜日第3 As String
        Dim wStr希望利用日_月 As String

        Dim mCell As c印刷_Cell

        mCell = New c印刷_Cell
        pdList.Add(mCell)
        With mCell
            .NoFrame = True
            .BackColor = mGrayColor
            .left = mleftwaku
            .top = mtop0
            .height = mheightS
            .width = mrightwaku
        End With

        mCell = New c印刷_Cell
        pdList.Add(mCell)
        With mCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            ' Near-white background on a label with the band's top and height, so the label
            ' overlaps the band.
            .BackColor = System.Drawing.Color.FromArgb(CType(254, Byte), CType(254, Byte), CType(254, Byte))
            .Text1 = "【利用申込内容】"
            .left = mleft2progressno
            .top = mtop0
            .height = mheightS
            .width = 300
        End With


        mCell = New c印刷_Cell
        pdList.Add(mCell)
        With mCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望利用開始日："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = mleft2progressno
            .top = mtop0 + 70
            .height = mheightM
            .width = 320
        End With

        ' Keeps the label cell so the underline and the next row are placed from the label, not
        ' from the last value cell.
        Dim wCellBN As c印刷_Cell
        wCellBN = mCell

        ' Start-date value cell beside the label; its text stays empty when the start date is
        ' null.
        mCell = mCell.CellCopy(mCell, pdList, en.印刷セル_コピー方向.右, 1)
        With mCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            wStr希望曜日第1 = ""
            If mAdo.isNullDate(Me.利用開始日) = False Then wStr希望曜日第1 = fc.d日付関係.和暦YMD(Me.利用開始日, False) & " から"
            .Text1 = wStr希望曜日第1
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 450
        End With

        ' The wStr希望曜日 variables are reused here. Each empty weekday becomes three full-width
        ' spaces, so the slot still prints as a gap.
        mCell = mCell.CellCopy(mCell, pdList, en.印刷セル_コピー方向.右, 1)
        With mCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            If Me.種類13_14_16_第１希望曜日 = "" Then
                wStr希望曜日第1 = "　　　"
            Else
                wStr希望曜日第1 = Me.種類13_14_16_第１希望曜日
            End If
            If Me.種類13_14_16_第２希望曜日 = "" Then
                wStr希望曜日第2 = "　　　"
            Else
                wStr希望曜日第2 = Me.種類13_14_16_第２希望曜日
            End If
            If Me.種類13_14_16_第３希望曜日 = "" Then
                wStr希望曜日第3 = "　　　"
            Else
                wStr希望曜日第3 = Me.種類13_14_16_第３希望曜日
            End If
            .Text1 = "希望曜日：　" _
                    + wStr希望曜日第1 + "  " _
                    + wStr希望曜日第2 + "  " _
                    + wStr希望曜日第3
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = mheightM

        End With

        ' Turns a copy of the label into a horizontal rule. With the label at top 1170 and height
        ' 50, the line lies at y 1220 and runs from the label's left edge to printWidth.
        mCell = mCell.CellCopy(wCellBN, pdList, en.印刷セル_コピー方向.同位置, 1)
        With mCell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With


        ' The copy's top is set explicitly below, so this row always sits at 1250 whatever
        ' position the copy direction gives.
        mCell = mCell.CellCopy(wCellBN, pdList, en.印刷セル_コピー方向.下, 1)
        With mCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望時間："
            .top = mtop0 + 150
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 320
            .height = mheightM
        End With


        wCellBN = mCell


        mCell = mCell.CellCopy(mCell, pdList, en.印刷セル_コピー方向.右, 1)
        With mCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' A null time prints as five spaces, which keeps the "～" and the frequency text in
            ' roughly the same place.
            If mAdo.isNullDate(Me.種類13_14_16_希望時間から) Then
                wStr希望曜日第1 = "     "
            Else
                wStr希望曜日第1 = fc.d日付関係.時間HM(Me.種類13_14_16_希望時間から, False) & "　～"
            End If
            If mAdo.isNullDate(Me.種類13_14_16_希望時間まで) Then
                wStr希望曜日第2 = "     "
            Else
                wStr希望曜日第2 = fc.d日付関係.時間HM(Me.種類13_14_16_希望時間まで, False) & ""
            End If
            ' Blank week or month counts print as a "回" placeholder with room for a handwritten
            ' number.
            If Trim(Me.種類13_14_16_希望利用日_週) = "" Then
                wStr希望曜日第3 = "  回"
            Else
                wStr希望曜日第3 = Me.種類13_14_16_希望利用日_週
            End If
            If Trim(Me.種類13_14_16_希望利用日_月) = "" Then
                wStr希望利用日_月 = "  回"
            Else
                wStr希望利用日_月 = Me.種類13_14_16_希望利用日_月
            End If

            .Text1 = wStr希望曜日第1 + "  " + wStr希望曜日第2 + "　　　　【週 " _
                        + wStr希望曜日第3 + " または 月 " _
                        + wStr希望利用日_月 + "】"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = mheightM
        End With


        mCell = mCell.CellCopy(wCellBN, pdList, en.印刷セル_コピー方向.同位置, 1)
        With mCell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' Request-content label, placed 50 below the position its copy receives, with a narrower
        ' width and a shorter height than the rows above.
        mCell = mCell.CellCopy(wCellBN, pdList, en.印刷セル_コピー方向.下, 1)
        With mCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "依頼内容："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = mleft2progressno
            .height = mheightM - 10
            .width = 200
            .top = .top + 50
        End With

        ' Wraps 備考 at width 34 with CRLF breaks. Only indices 1 to 4 are printed below.
        wPrint = m印刷処理.MakeSentence(備考, 34, Chr(13) + Chr(10), False)
        ' Grows the array to at least index 4 so that short remarks don't cause out-of-range
        ' reads. Any wrapped lines past index 4 are dropped.
        ReDim Preserve wPrint(4)

        mCell = mCell.CellCopy(mCell, pdList, en.印刷セル_コピー方向.右, 1)
        With mCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = wPrint(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        ' Re-anchors on the text cell so its rule and the following line are placed under it. The
        ' same pattern repeats for each of the four lines.
        wCellBN = mCell
        mCell = mCell.CellCopy(wCellBN, pdList, en.印刷セル_コピー方向.同位置, 1)
        With mCell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With
        mCell = mCell.CellCopy(wCellBN, pdList, en.印刷セル_コピー方向.下, 1)
        With mCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = wPrint(2)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        wCellBN = mCell
        mCell = mCell.CellCopy(wCellBN, pdList, en.印刷セル_コピー方向.同位置, 1)
        With mCell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With
        mCell = mCell.CellCopy(wCellBN, pdList, en.印刷セル_コピー方向.下, 1)
        With mCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = wPrint(3)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        wCellBN = mCell
        mCell = mCell.CellCopy(wCellBN, pdList, en.印刷セル_コピー方向.同位置, 1)
        With mCell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With
        mCell = mCell.CellCopy(wCellBN, pdList, en.印刷セル_コピー方向.下, 1)
        With mCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = wPrint(4)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With


        wCellBN = mCell
        mCell = mCell.CellCopy(wCellBN, pdList, en.印刷セル_コピー方向.同位置, 1)
        With mCell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With


        ' The physician section is drawn at a fixed top of 1750, independent of how many remark
        ' lines had text.
        Me.PrintParts主治医(pdList, printWidth, mleftwaku, mleft2progressno, 1750, mrightwaku, mGrayColor)

    End Sub

End Class

''' <summary>
''' Printer for one service-use application, portrait, named "サービス利用申込み".
''' </summary>
Public Class c印刷_サービス計画_サービス利用申込み
    Inherits Abstract印刷_計画書関連_基本

    Public Sub New(ByVal ParentFom As System.Windows.Forms.Form,
                   ByVal argFK_利用者 As String,
                   ByVal argTargetデータ As cデータ_サービス計画_サービス利用申込み,
                   ByVal argKeyOf関連データ As Integer)
        ' The base receives the data's own 登録seq番号 as the related-data key, so argTargetデータ must
        ' not be Nothing.
        MyBase.New(ParentFom, argFK_利用者, argTargetデータ, argTargetデータ.登録seq番号)
    End Sub
    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Return en.印刷_方向.たて
        End Get
    End Property

    ''' <summary>
    ''' Must run before Dlg印刷_計画書関連_基本 is read; until then that property returns Nothing.
    ''' </summary>
    Protected Overloads Overrides Sub Create印刷Dialog()
        m印刷ダイアログ = New Dlg印刷_サービス計画_サービス利用申込み
    End Sub
    Private m印刷ダイアログ As Dlg印刷_サービス計画_サービス利用申込み
    Protected Overrides ReadOnly Property Dlg印刷_計画書関連_基本() As AbstractDlg印刷_計画書関連_基本
        Get
            Return m印刷ダイアログ
        End Get
    End Property

    ''' <summary>
    ''' Prefers the data object held by the base. If that is of another type, it loads a fresh
    ''' record whose 登録Seq番号 equals mKeyOf関連データ and then hands the page list to PrintKeikakusyo.
    ''' </summary>
    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))

        Dim mData As cデータ_サービス計画_サービス利用申込み
        If TypeOf (Me.PrintTargetData) Is cデータ_サービス計画_サービス利用申込み Then
            mData = DirectCast(Me.PrintTargetData, cデータ_サービス計画_サービス利用申込み)
        Else
            mData = New cデータ_サービス計画_サービス利用申込み
            mData.LoadData("",
                           String.Format("登録Seq番号 = {0}", Me.mKeyOf関連データ),
                           "")
        End If
        mData.PrintKeikakusyo(arg印刷データ)

    End Sub


    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "サービス利用申込み"
        End Get
    End Property

End Class
