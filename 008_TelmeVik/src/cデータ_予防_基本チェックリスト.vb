''' <summary>
''' Holds one basic checklist record tied to a plan and a user: twenty-five answer strings, height,
''' weight and BMI text, and seven per-area counts, stored through the base class in the table named
''' by the default constructor. Saving and deleting first run the base operation and, only when it
''' succeeds, refresh the user's management information through mCashManager with the same ADO
''' object. Printing has two steps: PrintKeikakusyo creates an empty cell list, has PrintKeikakusyo1
''' fill it with every cell of the form in absolute coordinates, and appends that list to the
''' caller's list of lists. Each answer prints as a circle on the yes or the no cell, chosen by a
''' substring match on the stored answer text.
''' </summary>
Public Class cデータ_予防_基本チェックリスト
    Inherits cデータ_基本

    Public FK_計画_基準 As Integer
    ''' <summary>
    ''' User key used twice: it goes to the management refresh after a successful save or delete,
    ''' and it is the key for the name lookup in the printed footer line.
    ''' </summary>
    Public FK_利用者 As String
    ''' <summary>
    ''' The constructor passes this name to ModifyList, but the printed footer takes its "No:" value
    ''' from the 基本情報1 object handed to the print routine, not from this field.
    ''' </summary>
    Public 計画書番号 As Integer
    Public 計画変更日 As Date
    ''' <summary>
    ''' Answer text for question 1. All twenty-five 質問事項 fields are read by substring, so a value
    ''' containing "はい" circles the yes cell and a value containing "いいえ" circles the no cell. None
    ''' of them is passed to ModifyList by the constructor.
    ''' </summary>
    Public 質問事項1 As String
    Public 質問事項2 As String
    Public 質問事項3 As String
    Public 質問事項4 As String
    Public 質問事項5 As String
    Public 質問事項6 As String
    Public 質問事項7 As String
    Public 質問事項8 As String
    Public 質問事項9 As String
    Public 質問事項10 As String
    Public 質問事項11 As String
    ''' <summary>
    ''' The print routine never reads this field. Row 12 prints the height, weight and BMI line in
    ''' place of yes and no cells.
    ''' </summary>
    Public 質問事項12 As String
    Public 質問事項13 As String
    Public 質問事項14 As String
    Public 質問事項15 As String
    Public 質問事項16 As String
    Public 質問事項17 As String
    Public 質問事項18 As String
    Public 質問事項19 As String
    Public 質問事項20 As String
    Public 質問事項21 As String
    Public 質問事項22 As String
    Public 質問事項23 As String
    Public 質問事項24 As String
    Public 質問事項25 As String
    ''' <summary>
    ''' Height, weight and BMI are kept as text and printed exactly as stored. No conversion is done
    ''' here, and BMI is not calculated from the other two.
    ''' </summary>
    Public 身長 As String
    Public 体重 As String
    Public BMI As String
    ''' <summary>
    ''' The seven _数 counts are passed to ModifyList in the constructor but are not computed or
    ''' printed anywhere in this class.
    ''' </summary>
    Public 生活管理_数 As Integer
    Public 運動不足_数 As Integer
    Public 栄養改善_数 As Integer
    Public 口腔内_数 As Integer
    Public 閉じこもり_数 As Integer
    Public 物忘れ_数 As Integer
    Public うつ_数 As Integer

    ''' <summary>
    ''' Returns the runtime type of the instance, so a derived class reports its own type rather
    ''' than this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function


    ''' <summary>
    ''' Default construction passes Nothing as the item list to the base class and binds the record
    ''' to the fixed table name below.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_予防_基本チェックリスト")
    End Sub

    ''' <summary>
    ''' Runs the base constructor first, then calls ModifyList for the plan and user keys, the three
    ''' plan-related names and the seven counts. 計画基準日 is one of those names but is not declared in
    ''' this class. The answers, height, weight and BMI are not in this list.
    ''' </summary>
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_計画_基準")
        ModifyList("FK_利用者")
        ModifyList("計画基準日")
        ModifyList("計画書番号")
        ModifyList("計画変更日")

        ModifyList("生活管理_数")
        ModifyList("運動不足_数")
        ModifyList("栄養改善_数")
        ModifyList("口腔内_数")
        ModifyList("閉じこもり_数")
        ModifyList("物忘れ_数")
        ModifyList("うつ_数")
    End Sub

    Public Overrides Function SaveData_Ado(adoObj As cAdo, isNew As Boolean) As Boolean
        ' The new-record branch is empty, and its own comment points the guarantee to
        ' cデータ_サービス計画書. As a result, inserts and updates take exactly the same path through this
        ' method.
        If isNew Then
            ''↓ここで決めるなよ!!
            ''この保障はcデータ_サービス計画書　に移動
        End If
        ' The base save runs first. If it fails, the method returns False before the management
        ' information is touched, so the refresh below only ever follows a successful write.
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False

        ' Uses the same adoObj as the save, so the refresh runs on whatever connection the save
        ' used. Its result is not checked, and the method returns True once the base save has
        ' succeeded.
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
        Return True
    End Function

    Public Overrides Function DeleteData_Ado(adoObj As cAdo) As Boolean
        ' Same order as saving: the refresh runs only after the base delete succeeds. It uses the
        ' FK_利用者 value still held in memory after the row is gone.
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False

        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
        Return True
    End Function

    ''' <summary>
    ''' Each call builds exactly one new cell list and appends it as a single entry to
    ''' PrintDataListOfList. Earlier entries are left as they are, so repeated calls add one list
    ''' each.
    ''' </summary>
    Public Sub PrintKeikakusyo(printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), kd1 As cデータ_予防計画書_基本情報1)
        Dim pldList As List(Of c印刷_Cell)
        Dim printWidth As Short
        ' The printable width is read from m印刷処理 and held in a Short before being handed to the
        ' layout routine.
        printWidth = m印刷処理.PrintableSize.Width
        pldList = New List(Of c印刷_Cell)
        PrintKeikakusyo1(printType, pldList, printWidth, kd1)
        PrintDataListOfList.Add(pldList)
    End Sub

    ''' <summary>
    ''' Adds every cell of the checklist to pdList in absolute units. Across the page, x starts at
    ''' Waku (80) and runs over four columns: number 80, question 1100, yes 200 and no 200, for 1580
    ''' in total. Down the page, y starts at 500 with a 180-tall header, each normal row is 70 tall
    ''' (3*20+10), and a 5-tall strip separates the question groups.
    ''' </summary>
    Private Sub PrintKeikakusyo1(printType As Integer, ByRef pdList As List(Of c印刷_Cell), printWidth As Integer,
         kd1 As cデータ_予防計画書_基本情報1)

        Dim pd As c印刷_Cell
        Dim msg(0) As String

        Dim kcColor As Long = RGB(212, 212, 212)
        Dim Waku As Integer

        Dim top As Integer

        Dim 身長1 As String
        Dim 体重1 As String
        Dim BMI1 As String

        ' Waku is the left edge of every full-width cell. top is the y of the frame and header,
        ' and all table positions below are written as sums of offsets from it.
        Waku = 80
        top = 500

        '基本チェックリスト
        pd = New c印刷_Cell
        ' The title sits above the table from y 350 to 410, with no frame, centred across the full
        ' 1580 width.
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            .NoFrame = True
            .Text1 = "基本チェックリスト"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = Waku
            .top = 350
            .height = 60
            .width = 1580
        End With

        ' Outer frame around the whole table. Its height of 2105 is the 180 header plus the seven
        ' question blocks (350, 350, 140, 210, 140, 280 and 420) plus seven 5-tall strips, so the
        ' frame ends at y 2605, exactly where the last row ends.
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FrameBold = en.印刷セル_罫線.単罫3
            .left = Waku
            .top = top
            .height = 105 * 20 + 5
            .width = 1580

        End With

        'No.
        pd = New c印刷_Cell
        pdList.Add(pd)
        ' Header row, 180 tall. The next two header cells are copied rightward from this one; only
        ' their text, width and alignment are reset, so every other setting comes from CellCopy.
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "No."
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = Waku
            .top = top
            .height = 9 * 20
            .width = 80
        End With
        '質問項目
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        pd.Text1 = "質問項目"
        pd.width = 1100

        ' The answer heading is 400 wide, the width of the yes and no columns together. Text2 and
        ' Text3 hold its second and third lines.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        pd.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        pd.Text1 = "　　　回　答"
        pd.Text2 = "（いずれかに○を"
        pd.Text3 = "　お付けください）"
        pd.width = 400

        ' A 5-tall strip at y 680 (500 + 180) across the full width, between the header and
        ' question 1. Cells like this one sit between every pair of question groups.
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .left = Waku
            .top = top + (9 * 20)
            .height = 5
            .width = 1580
        End With

        '１
        pd = New c印刷_Cell
        ' The number cells for questions 1 to 5 start at 685 (500 + 180 + 5). Each downward
        ' CellCopy adds the next 70-tall cell, so the block ends at 685 + 350 = 1035.
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "１"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = Waku
            .top = top + (9 * 20) + 5
            .height = 3 * 20 + 10
            .width = 80
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "２"
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "３"
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "４"
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "５"

        ' Question text cells sit at x 160 and use font size 10, while the number and answer cells
        ' use 11.
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = False
            .Text1 = "バスや電車で一人で外出していますか"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80
            .top = top + (9 * 20) + 5
            .height = 3 * 20 + 10
            .width = 1100

        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "日用品の買い物をしていますか"
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "預貯金の出し入れをしていますか"
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "友人の家を訪ねていますか"
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "家族や友人の相談にのっていますか"


        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "0.はい"
            ' Circle size 30 when the answer contains "はい", otherwise 0. InStr returns 0 for an
            ' empty or Nothing answer, so an unanswered question prints with neither cell circled.
            ' "いいえ" does not contain "はい", so a no answer never circles this cell. A value holding
            ' both words circles both cells.
            If InStr(質問事項1, "はい") > 0 Then
                pd.WithCircle = 30
            Else
                pd.WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80 + 1100
            .top = top + (9 * 20) + 5
            .height = 3 * 20 + 10
            .width = 200

        End With
        ' Every downward copy sets Text1 and WithCircle again, so the circle setting of the cell
        ' above never carries into the next question.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "0.はい"
        If InStr(質問事項2, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "0.はい"
        If InStr(質問事項3, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "0.はい"
        If InStr(質問事項4, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "0.はい"
        If InStr(質問事項5, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If

        ' The no column starts at x 1460 (Waku + 80 + 1100 + 200) and matches on "いいえ".
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "1.いいえ"
            If InStr(質問事項1, "いいえ") > 0 Then
                pd.WithCircle = 30
            Else
                pd.WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80 + 1100 + 200
            .top = top + (9 * 20) + 5
            .height = 3 * 20 + 10
            .width = 200

        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "1.いいえ"
        If InStr(質問事項2, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "1.いいえ"
        If InStr(質問事項3, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "1.いいえ"
        If InStr(質問事項4, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "1.いいえ"
        If InStr(質問事項5, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .left = Waku
            ' y 1035 = 500 + 180 + 5 + 70 * 5, the bottom of question 5. Each later strip and
            ' group start adds one more offset term to this sum.
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5
            .height = 5
            .width = 1580
        End With

        '６
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "６"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = Waku
            ' Questions 6 to 10 start 5 below that strip, at 1040, and end at 1390.
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5
            .height = 3 * 20 + 10
            .width = 80
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "７"
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "８"
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "９"
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "１０"

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = False
            .Text1 = "階段を手すりや壁をつたわらずに昇っていますか"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5
            .height = 3 * 20 + 10
            .width = 1100

        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "椅子に座った状態から何もつかまらずに立ち上がっていますか"
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "15分位続けて歩いていますか"
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "この１年間に転んだことがありますか"
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "転倒に対する不安は大きいですか"


        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "0.はい"
            If InStr(質問事項6, "はい") > 0 Then
                pd.WithCircle = 30
            Else
                pd.WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80 + 1100
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5
            .height = 3 * 20 + 10
            .width = 200

        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "0.はい"
        If InStr(質問事項7, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "0.はい"
        If InStr(質問事項8, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        ' Questions 9 and 10 print "1.はい" and "0.いいえ", the reverse of 6 to 8. The number prefix is
        ' fixed text only; the circle still depends solely on which word the answer contains.
        pd.Text1 = "1.はい"
        If InStr(質問事項9, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "1.はい"
        If InStr(質問事項10, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "1.いいえ"
            If InStr(質問事項6, "いいえ") > 0 Then
                pd.WithCircle = 30
            Else
                pd.WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80 + 1100 + 200
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5
            .height = 3 * 20 + 10
            .width = 200

        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "1.いいえ"
        If InStr(質問事項7, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "1.いいえ"
        If InStr(質問事項8, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "0.いいえ"
        If InStr(質問事項9, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "0.いいえ"
        If InStr(質問事項10, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .left = Waku
            ' 1390 = 1040 + 70 * 5, the bottom of question 10.
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5
            .height = 5
            .width = 1580
        End With

        '１１
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "１１"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = Waku
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5
            .height = 3 * 20 + 10
            .width = 80
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "１２"
        ' Pads the measurements for the row 12 line. A blank value, or Nothing, which VB's =
        ' treats as equal to "", becomes eight spaces; any other value gets two leading spaces.
        ' Example: 身長 "155" prints as "身長  155cm", while a blank prints "身長" followed by eight
        ' spaces and then "cm".
        If 身長 = "" Then
            身長1 = Space(8)
        Else
            身長1 = Space(2) & 身長
        End If
        If 体重 = "" Then
            体重1 = Space(8)
        Else
            体重1 = Space(2) & 体重
        End If
        If BMI = "" Then
            BMI1 = Space(8)
        Else
            BMI1 = Space(2) & BMI
        End If


        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = False
            .Text1 = "６ヶ月で2～3kg以上の体重減少がありましたか"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5
            .height = 3 * 20 + 10
            .width = 1100

        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        ' Row 12 is widened to 1500 (1100 + 400), so the measurement line also covers both answer
        ' columns. No yes or no cells are created for question 12.
        With pd
            .Text1 = "身長" & 身長1 & "cm" & Space(2) & "体重" & 体重1 & "kg (ＢＭＩ＝" & BMI1 & ")(注)"
            .width = 1100 + 400
        End With
        ' In this group only question 11 gets answer cells. They are created new at row 11's top
        ' instead of being copied, so nothing is stacked under them.
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "1.はい"
            If InStr(質問事項11, "はい") > 0 Then
                pd.WithCircle = 30
            Else
                pd.WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80 + 1100
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5
            .height = 3 * 20 + 10
            .width = 200

        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "0.いいえ"
            If InStr(質問事項11, "いいえ") > 0 Then
                pd.WithCircle = 30
            Else
                pd.WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80 + 1100 + 200
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5
            .height = 3 * 20 + 10
            .width = 200
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .left = Waku
            ' 1535 = 1395 + 70 * 2: rows 11 and 12 both count here, even though only row 11 has
            ' answer cells.
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2
            .height = 5
            .width = 1580
        End With

        '１３
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "１３"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = Waku
            ' Questions 13 to 15 start at 1540 and end at 1540 + 210 = 1750.
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5
            .height = 3 * 20 + 10
            .width = 80
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "１４"
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "１５"

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = False
            .Text1 = "半年前に比べて固いものが食べにくくなりましたか"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5
            .height = 3 * 20 + 10
            .width = 1100
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "お茶や汁物等でむせることがありますか"
        pd.width = 1100
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "口の渇きが気になりますか"
        pd.width = 1100


        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "1.はい"
            If InStr(質問事項13, "はい") > 0 Then
                pd.WithCircle = 30
            Else
                pd.WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80 + 1100
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5
            .height = 3 * 20 + 10
            .width = 200

        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "1.はい"
        If InStr(質問事項14, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "1.はい"
        If InStr(質問事項15, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "0.いいえ"
            If InStr(質問事項13, "いいえ") > 0 Then
                pd.WithCircle = 30
            Else
                pd.WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80 + 1100 + 200
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5
            .height = 3 * 20 + 10
            .width = 200

        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "0.いいえ"
        If InStr(質問事項14, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "0.いいえ"
        If InStr(質問事項15, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .left = Waku
            ' 1750 is the bottom of question 15. The strip's y repeats the whole offset sum, so
            ' changing any earlier row height means updating every later sum.
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 3
            .height = 5
            .width = 1580
        End With

        '１６
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "１６"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = Waku

            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 3 + 5
            .height = 3 * 20 + 10
            .width = 80

        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "１７"

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = False
            .Text1 = "週に１回以上は外出していますか"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 3 + 5
            .height = 3 * 20 + 10
            .width = 1100
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "昨年と比べて外出の回数が減っていますか"
        pd.width = 1100


        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "0.はい"
            ' Question 16 prints "0.はい" and "1.いいえ", and question 17 prints the reverse. As
            ' elsewhere, the prefixes do not affect which cell is circled.
            If InStr(質問事項16, "はい") > 0 Then
                pd.WithCircle = 30
            Else
                pd.WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80 + 1100
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 3 + 5
            .height = 3 * 20 + 10
            .width = 200

        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "1.はい"
        If InStr(質問事項17, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "1.いいえ"
            If InStr(質問事項16, "いいえ") > 0 Then
                pd.WithCircle = 30
            Else
                pd.WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80 + 1100 + 200
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 3 + 5
            .height = 3 * 20 + 10
            .width = 200

        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "0.いいえ"
        If InStr(質問事項17, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .left = Waku
            ' 1895 = 1755 + 70 * 2, the bottom of question 17.
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 3 + 5 + ((3 * 20) + 10) * 2
            .height = 5
            .width = 1580
        End With


        '１８
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "１８"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = Waku
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 3 + 5 + ((3 * 20) + 10) * 2 + 5
            ' Question 18 is double height (140) because its text wraps onto Text2. The copy for
            ' 19 is reset to 70 right after copying and before the next copy, so 20 stacks
            ' directly under 19. The strip below counts these three rows as four unit heights,
            ' ending at 2180.
            .height = (3 * 20 + 10) * 2
            .width = 80
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "１９"
        pd.height = 3 * 20 + 10
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "２０"

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = False
            ' Text2 carries the wrapped remainder of the question, which is why this cell needs
            ' two row heights.
            .Text1 = "周りの人から「いつも同じ事を聞く」などの物忘れがあると"
            .Text2 = "言われますか"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 3 + 5 + ((3 * 20) + 10) * 2 + 5
            .height = (3 * 20 + 10) * 2
            .width = 1100

        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "自分で電話番号を調べて、電話をかけることをしていますか"
        pd.width = 1100
        pd.height = 3 * 20 + 10
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "今日が何月何日かわからない時がありますか"
        pd.width = 1100

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "1.はい"
            If InStr(質問事項18, "はい") > 0 Then
                pd.WithCircle = 30
            Else
                pd.WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80 + 1100
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 3 + 5 + ((3 * 20) + 10) * 2 + 5
            .height = (3 * 20 + 10) * 2
            .width = 200
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        ' Question 19 prints "0.はい" and "1.いいえ", the reverse of its neighbours 18 and 20.
        pd.Text1 = "0.はい"
        pd.height = 3 * 20 + 10
        If InStr(質問事項19, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "1.はい"
        If InStr(質問事項20, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "0.いいえ"
            If InStr(質問事項18, "いいえ") > 0 Then
                pd.WithCircle = 30
            Else
                pd.WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80 + 1100 + 200
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 3 + 5 + ((3 * 20) + 10) * 2 + 5
            .height = (3 * 20 + 10) * 2
            .width = 200
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "1.いいえ"
        If InStr(質問事項19, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        ' In the no column the height reset for 19 comes after the circle check rather than before
        ' it. The result is the same, because it still runs before the next CellCopy.
        pd.height = 3 * 20 + 10
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "0.いいえ"
        If InStr(質問事項20, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .left = Waku
            ' 2180 = 1900 + 70 * 4, the bottom of question 20.
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 3 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 4
            .height = 5
            .width = 1580
        End With


        '２１
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "２１"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = Waku
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 3 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 4 + 5
            .height = 3 * 20 + 10
            .width = 80
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "２２"
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "２３"
        ' Question 23 is double height: the height is raised after copying and lowered again for
        ' 24. The block is 70 + 70 + 140 + 70 + 70 = 420, starting at 2185 and ending at 2605, the
        ' bottom of the outer frame.
        pd.height = (3 * 20 + 10) * 2
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "２４"
        pd.height = 3 * 20 + 10
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "２５"

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = False
            .Text1 = "(ここ２週間)毎日の生活に充実感がない"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 3 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 4 + 5
            .height = 3 * 20 + 10
            .width = 1100
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "(ここ２週間)これまで楽しんでやれていたことが楽しめなくなった"
        pd.width = 1100
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        ' Text2 holds the wrapped end of question 23's text; the height set just after gives it
        ' room for two lines.
        pd.Text1 = "(ここ２週間)以前は楽にできていたことが今ではおっくうに"
        pd.Text2 = "感じられる"
        pd.width = 1100
        pd.height = (3 * 20 + 10) * 2
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "(ここ２週間)自分が役に立つ人間だと思えない"
        pd.width = 1100
        pd.height = 3 * 20 + 10
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "(ここ２週間)わけもなく疲れたような感じがする"
        pd.width = 1100


        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "1.はい"
            If InStr(質問事項21, "はい") > 0 Then
                pd.WithCircle = 30
            Else
                pd.WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80 + 1100
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 3 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 4 + 5
            .height = 3 * 20 + 10
            .width = 200

        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "1.はい"
        If InStr(質問事項22, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "1.はい"
        If InStr(質問事項23, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        ' Same ordering as the number and question columns: the 140 height is set before the next
        ' CellCopy, so the yes cell for 24 starts below the taller 23 cell.
        pd.height = (3 * 20 + 10) * 2
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "1.はい"
        If InStr(質問事項24, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd.height = 3 * 20 + 10
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "1.はい"
        If InStr(質問事項25, "はい") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If


        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .NoFrame = False
            .Text1 = "0.いいえ"
            If InStr(質問事項21, "いいえ") > 0 Then
                pd.WithCircle = 30
            Else
                pd.WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku + 80 + 1100 + 200
            .top = top + (9 * 20) + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 5 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 3 + 5 + ((3 * 20) + 10) * 2 + 5 + ((3 * 20) + 10) * 4 + 5
            .height = 3 * 20 + 10
            .width = 200

        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "0.いいえ"
        If InStr(質問事項22, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "0.いいえ"
        If InStr(質問事項23, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        ' The no column repeats the raise-then-lower height pattern so its cells line up with the
        ' yes cells for 23 and 24.
        pd.height = (3 * 20 + 10) * 2
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "0.いいえ"
        If InStr(質問事項24, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If
        pd.height = 3 * 20 + 10
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd.Text1 = "0.いいえ"
        If InStr(質問事項25, "いいえ") > 0 Then
            pd.WithCircle = 30
        Else
            pd.WithCircle = 0
        End If


        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = "(注)ＢＭＩ＝体重（kg）÷身長（m）÷身長（m）が18.5未満の場合に該当とする。"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Waku
            ' The footnote sits 10 below the frame, at 500 + 2105 + 10 = 2615. This y is written
            ' directly rather than as an offset sum, so it has to be moved by hand if any row
            ' height changes.
            .top = top + 2105 + 10
            .height = 3 * 20 + 10
            .width = 1100
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = True
            .NoFrame = True
            ' The footer shows the name returned by Get個人情報保護用_利用者名 for FK_利用者 and, after "No:",
            ' kd1.計画書番号 rather than this record's own number. The cell is right-aligned with width
            ' 0 at x 1770, y 2730, and is 50 tall.
            .Text1 = "基本チェックリスト" & Space(2) & サービス計画_共通_印刷Cell.Get個人情報保護用_利用者名(FK_利用者) & " 様" & Space(2) & "No:" & kd1.計画書番号
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .left = 1770
            .width = 0
            .top = 2730
            .height = 50
        End With

    End Sub

End Class
