''' <summary>
''' Holds one FAX contact sheet and lays it out as a single printed page. The caller fills the
''' public fields from a stored record and sets the three 印刷用_ properties from the office chosen for
''' printing. It then calls PrintFAX連絡票, which builds every element as a c印刷_Cell and appends the
''' page to the shared print list. The cells include the header, recipient, logo, sender block,
''' number rows, subject and ruled body lines. Almost every cell is made with CellCopy from a
''' neighbouring cell, so positions and fonts carry forward and later steps adjust them relative to
''' that source.
''' </summary>
Public Class cデータ_日常業務_FAX連絡票_検索印刷用
    Inherits cデータ_基本


    Public Seq番号 As Integer
    Public 年月日 As Date
    Public 時刻 As Date
    Public 区分 As String
    Public 宛先_種類 As String
    Public 宛先_内容 As String
    Public 作成者 As String
    Public 表題 As String
    Public 内容 As String
    Public 送信先 As String
    Public 担当者1 As String
    Public 担当者2 As String
    Public TEL As String
    Public FAX As String
    Public 送信枚数 As String


    ''' <summary>
    ''' Primary key of the sender office, read only when 印刷用_Selected住宅 is False.
    ''' </summary>
    Private _印刷用_PK_事業所番号 As String
    Public Property 印刷用_PK_事業所番号() As String
        Get
            Return _印刷用_PK_事業所番号
        End Get
        Set(ByVal value As String)
            _印刷用_PK_事業所番号 = value
        End Set
    End Property

    Private _印刷用_事業所名称 As String
    Public Property 印刷用_事業所名称() As String
        Get
            Return _印刷用_事業所名称
        End Get
        Set(ByVal value As String)
            _印刷用_事業所名称 = value
        End Set
    End Property

    ''' <summary>
    ''' When True, the sender's TEL, FAX and address come from the company's own facility data
    ''' instead of the office looked up by 印刷用_PK_事業所番号, and the office-number line is omitted.
    ''' </summary>
    Private _印刷用_Selected住宅 As Boolean
    Public Property 印刷用_Selected住宅() As Boolean
        Get
            Return _印刷用_Selected住宅
        End Get
        Set(ByVal value As Boolean)
            _印刷用_Selected住宅 = value
        End Set
    End Property

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function


    ''' <summary>
    ''' Binds the data to table T_日常業務_FAX連絡票 with no item list.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_日常業務_FAX連絡票")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    ''' <summary>
    ''' Builds one page as a fresh cell list and adds it to arg印刷データ as a single entry. The first
    ''' cell is added to CellList by hand, and each later cell is made by CellCopy, which is handed
    ''' the same list.
    ''' </summary>
    Public Sub PrintFAX連絡票(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))

        Dim CellList As New List(Of c印刷_Cell)
        Dim PrcCell As c印刷_Cell, PhcCell As c印刷_Cell, LabelCell As c印刷_Cell, Celii As c印刷_Cell
        Dim PageWidth As Integer = m印刷処理.PrintableSize.Width
        Celii = New c印刷_Cell
        CellList.Add(Celii)

        With Celii
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 20
            .FontBold = True
            If 区分 <> "なし" And 区分 <> "" Then
                .Text1 = "【" & 区分 & "】　　"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            .top = 100
            .height = 100
            .width = PageWidth
        End With
        PhcCell = Celii
        Celii = Celii.CellCopy(CellList, en.印刷セル_コピー方向.下)

        With Celii
            .FontName = "ＭＳ ゴシック"
            .FontColor = Color.Gray
            .Fontsize = 25
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left += 50
            .Text1 = "FAX 連絡票"
        End With

        Celii = Celii.CellCopy(CellList, en.印刷セル_コピー方向.下)
        With Celii
            ' A 10-high gray bar, 800 wide, under the title.
            .BackColor = Color.Gray
            .height = 10
            .width = 800

        End With
        Celii = Celii.CellCopy(CellList, en.印刷セル_コピー方向.下)
        With Celii
            .FontColor = Color.Black
            .BackColor = Color.White
            .top += 50
            .height = 100
            .FontBold = False
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 18
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' With no contact persons, the honorific goes on the recipient instead. Only the
            ' printed copy changes, so the field keeps its stored value.
            Dim 送信先表示 As String = 送信先
            If 担当者1 = "" And 担当者2 = "" Then
                送信先表示 &= " 様"
            End If
            ' Wraps the recipient at 25 characters per line. ReDim Preserve to index 2 makes
            ' elements 1 and 2 exist even for a one-line result and drops any third line.
            Dim AAA() As String = MakeSentence(送信先表示, 25, vbCrLf, False)
            ReDim Preserve AAA(2)
            .Text1 = AAA(1)
            .Text2 = AAA(2)

        End With
        Celii = Celii.CellCopy(CellList, en.印刷セル_コピー方向.下)
        With Celii
            .Fontsize = 12
            ' PageWidth / 6 is floating-point division and is rounded when stored. For example,
            ' 1900 / 6 = 316.67 becomes 317.
            .left = PageWidth / 6

            .height = 50
            ' Each contact gets 様, and the second is joined with 、. For example, 担当者1 "A" and 担当者2
            ' "B" print "A様、B様".
            If 担当者1 <> "" Then .Text1 += 担当者1 & "様"
            If 担当者2 <> "" Then .Text1 += "、" & 担当者2 & "様"

        End With
        PrcCell = Celii.CellCopy(CellList, en.印刷セル_コピー方向.下)
        With PrcCell
            .AttrHardCopy = True
            Dim GG As New MyImage

            ' The logo is shrunk to a thumbnail of at most 120 by 120. The full image is then
            ' disposed, with a check for Nothing first.
            Dim ロゴ As Image = dlg日常業務_FAX連絡票_ロゴ設定.Get連絡票ロゴ(Nothing)
            .img_data = GG.createThumbnail(ロゴ, 120, 120, True)
            If ロゴ IsNot Nothing Then ロゴ.Dispose()
            ' The logo sits at a fixed place on the sheet. Subtracting PrintableSize.Left and Top
            ' turns that page position into cell coordinates, which are measured from the
            ' printable area.
            .left = fc.gグラフィック関係.Inch2Mili(280) - m印刷処理.PrintableSize.Left
            .top = fc.gグラフィック関係.Inch2Mili(225) - m印刷処理.PrintableSize.Top

            ' The cell size follows the thumbnail's actual dimensions, converted with the same
            ' Inch2Mili as the position.
            .height = fc.gグラフィック関係.Inch2Mili(.img_data.Height)
            .width = fc.gグラフィック関係.Inch2Mili(.img_data.Width)

        End With


        Dim おかみ As New cCashJigyosyo
        Dim 住所 As String = ""

        ' For the housing facility, a new cCashJigyosyo only receives TEL and FAX from the
        ' company's own data. Otherwise it is replaced by the cached office record for the
        ' selected key.
        If Me._印刷用_Selected住宅 Then
            おかみ.TEL = mCashManager.Get自社情報.施設_TEL
            おかみ.FAX = mCashManager.Get自社情報.施設_FAX
            住所 = mCashManager.Get自社情報.施設住所_市区町村 & mCashManager.Get自社情報.施設住所_その他 & mCashManager.Get自社情報.施設住所_その他2

        Else
            おかみ = mCashManager.Get_サービス事業所情報_PK_Key(_印刷用_PK_事業所番号)
            住所 = おかみ.住所_市区町村 & おかみ.住所_その他 & おかみ.住所_その他2
        End If
        Dim 住所S() As String = MakeSentence(住所, 25, vbCrLf, False)
        ReDim Preserve 住所S(2)

        ' Seven sender lines: name, a blank spacer, two address lines and phone/fax. XXX(5) is set
        ' only for non-housing offices, and XXX(6) is never set, so those cells print empty.
        Dim XXX(6) As String
        XXX(0) = _印刷用_事業所名称
        XXX(1) = ""
        XXX(2) = 住所S(1)
        XXX(3) = 住所S(2)
        XXX(4) = "TEL　" & おかみ.TEL & "　FAX　" & おかみ.FAX
        If Me._印刷用_Selected住宅 = False Then
            XXX(5) = "事業所番号　" & おかみ.事業所番号
        End If


        ' The first line copies the contact cell in place, moved 50 down to left 900 at size 12,
        ' and wraps the name at 20 characters into two lines. Later lines stack downward at left
        ' 950, size 9, each 40 high.
        For zz As Integer = 0 To XXX.Length - 1
            If zz = 0 Then
                PrcCell = Celii.CellCopy(CellList, en.印刷セル_コピー方向.同位置)
                PrcCell.top += 50
                PrcCell.Fontsize = 12
                PrcCell.left = 900
            Else
                PrcCell = PrcCell.CellCopy(CellList, en.印刷セル_コピー方向.下)
                PrcCell.Fontsize = 9
                PrcCell.left = 950
            End If
            With PrcCell
                If zz = 0 Then
                    Dim AAA() As String = MakeSentence(XXX(zz), 20, vbCrLf, False)
                    ReDim Preserve AAA(2)
                    .Text1 = AAA(1)
                    .Text2 = AAA(2)
                Else

                    .Text1 = XXX(zz)

                End If
                .height = 40

            End With

            ' Each pass adds one more copy of the current line at the same row, 240 further left.
            PhcCell = PrcCell.CellCopy(CellList, en.印刷セル_コピー方向.同位置)
            PhcCell.left -= 240
        Next

        PrcCell = PrcCell.CellCopy(CellList, en.印刷セル_コピー方向.下)
        PrcCell.Text1 = "担当："
        PrcCell.left += 100

        ' Celii keeps the 担当： label so the full-width rule below can be placed from it after the
        ' name and underline cells move PrcCell on.
        Celii = PrcCell
        PrcCell = PrcCell.CellCopy(CellList, en.印刷セル_コピー方向.同位置)
        With PrcCell
            .Fontsize = 12
            ' The staff member's name is looked up from the 作成者 code.
            .Text1 = mCashManager.Get職員情報(作成者).氏名
            .left += 100
        End With

        ' A zero-height line cell is drawn as a 500-wide underline below the name.
        PrcCell = PrcCell.CellCopy(CellList, en.印刷セル_コピー方向.下)

        With PrcCell
            .left -= 100
            .AttrLine = True
            .height = 0
            .width = 500

        End With
        PrcCell = Celii.CellCopy(CellList, en.印刷セル_コピー方向.下)
        With PrcCell
            .AttrLine = True
            .height = 0
            .left = 50
            .top += 40
            .width = PageWidth - 200
        End With
        ' Shared row height: each label row is NameClmH high, and each following rule moves down
        ' by the same amount so rules sit under their rows.
        Dim NameClmH As Integer = 100
        LabelCell = PrcCell.CellCopy(CellList, en.印刷セル_コピー方向.下)

        With LabelCell
            .AttrLine = False
            .Text1 = "電話番号："
            .width = 200
            .height = NameClmH
        End With
        Celii = LabelCell.CellCopy(CellList, en.印刷セル_コピー方向.右)
        With Celii
            .Text1 = TEL
            .Fontsize = 14
        End With
        PhcCell = Celii.CellCopy(CellList, en.印刷セル_コピー方向.右)
        With PhcCell
            .left = 850
            ' Space(20) leaves a gap inside the caption, and the page count itself prints
            ' separately at left 1100.
            .Text1 = "送付枚数" & Space(20) & "枚（送付状を含む）"
            .Fontsize = 9
        End With
        PhcCell = PhcCell.CellCopy(CellList, en.印刷セル_コピー方向.右)
        With PhcCell
            .left = 1100
            .Text1 = 送信枚数
            .Fontsize = 14
        End With


        ' This rule continues from the full-width rule cell, one row height lower, under the
        ' telephone row.
        PrcCell = PrcCell.CellCopy(CellList, en.印刷セル_コピー方向.下)
        With PrcCell
            .AttrLine = True
            .height = 0
            .top += NameClmH
        End With
        LabelCell = LabelCell.CellCopy(CellList, en.印刷セル_コピー方向.下)
        With LabelCell
            .AttrLine = False
            .Text1 = "FAX番号 ："
        End With
        Celii = LabelCell.CellCopy(CellList, en.印刷セル_コピー方向.右)
        With Celii
            .Text1 = FAX
            .Fontsize = 14
        End With
        PhcCell = Celii.CellCopy(CellList, en.印刷セル_コピー方向.右)
        With PhcCell
            .left = 850
            .Text1 = "日付："
            .Fontsize = 9

        End With
        PhcCell = PhcCell.CellCopy(CellList, en.印刷セル_コピー方向.右)
        With PhcCell
            .left = 1000
            ' The date prints in Japanese era form via 和暦YMD.
            .Text1 = fc.d日付関係.和暦YMD(年月日, False)
            .Fontsize = 14

        End With

        PrcCell = PrcCell.CellCopy(CellList, en.印刷セル_コピー方向.下)
        With PrcCell
            .AttrLine = True
            .height = 0
            .top += NameClmH
        End With

        PrcCell = PrcCell.CellCopy(CellList, en.印刷セル_コピー方向.下)
        With PrcCell
            .AttrLine = False
            .top += 100
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "件名："
            .left = 100
        End With
        Celii = PrcCell.CellCopy(CellList, en.印刷セル_コピー方向.右)
        With Celii
            .left = 200

            ' The subject is wrapped at 25 characters, and only two lines are printed.
            Dim ZZZ() As String = MakeSentence(表題, 25, vbCrLf, False)
            ReDim Preserve ZZZ(2)
            .Text1 = ZZZ(1)
            .Text2 = ZZZ(2)
            .Fontsize = 14

        End With

        Dim StrArray() As String = MakeSentence(内容, 40, vbCrLf, False)
        ReDim Preserve StrArray(20)
        For zi As Integer = 1 To 18
            PrcCell = PrcCell.CellCopy(CellList, en.印刷セル_コピー方向.下)

            With PrcCell

                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' Only the first body line is moved to left 50 and 90 below the subject label.
                ' Later lines just stack downward.
                If zi = 1 Then
                    .left = 50
                    .top += 90
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .height = 70
                .Text1 = StrArray(zi)
            End With

            ' A full-width ruled line is placed under each body line, printed or empty.
            PhcCell = PrcCell.CellCopy(CellList, en.印刷セル_コピー方向.下)
            With PhcCell
                .height = 0
                .AttrLine = True
                .width = PageWidth - 200
            End With

        Next

        arg印刷データ.Add(CellList)
    End Sub
End Class
