' Builds the print cells for the body of a home-nursing instruction document and handles its page
' breaks. Row groups are split into page-sized chunks, and gray label cells, circle markers and a
' title row are drawn at the running vertical position RefTop. On a page break, the current cell
' list is added to the shared m印刷処理.PrintDataListOfList and to the caller's block list, a new list
' is started, RefTop goes back to 200 and the written-row count goes back to 0. A separate record
' class holds one drug row's text fields and an update flag, and f_Count薬剤_印刷行数 estimates the
' extra lines a drug list needs.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Imports fc.Fake_CompatibilityModule._StringType

Partial Public Class cデータ_提供サービス計画書_訪問看護指示書
	Inherits cデータ_基本
	Implements Iデータ_提供サービス計画_訪問看護指示書以降


	'** №1 **
	Private Enum en介護事業所への指示
		あり
		なし
		未記入
	End Enum
	''' <summary>
	''' Three states for the other-station instruction: あり and なし pick where the circle is drawn,
	''' and 未記入 draws no circle.
	''' </summary>
	Private Enum en他STへの指示
		あり
		なし
		未記入
	End Enum


    '** №5-1～5-3（問題点、解決すべき課題(ニーズ)、目標、達成度、留意事項、 **

    Private Sub m_PrintShizisyoBody4(ByVal iGyoList As List(Of List(Of m印刷処理.c複数行)), ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell), _
            ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef RefTop As Integer, ByRef Page数 As Integer, ByVal iGoukeiGyosu As Integer, _
            Optional ByRef ioBottom As Integer = 0, _
            Optional ByVal isEnd As Boolean = False)

        Dim listOflist As New List(Of List(Of List(Of m印刷処理.c複数行)))

        'ページを超える場合

        listOflist = m印刷処理.ChangePageList_訪問看護計画書専用(iGyoList, Me.Int書き込み可能行数(Page数), Me.Int2ページ目以降行数, isEnd)
        ' ppp numbers the page chunks from 1. The first chunk continues on the current page, and
        ' each later chunk starts a new one.
        Dim ppp As Integer = 0
        For Each item In listOflist
            ppp += 1
            ' The order matters here: the filled list is handed to both collections before
            ' printDataList is replaced, so the caller's ByRef list ends up as the newest,
            ' still-open page.
            If ppp <> 1 Then
                '改ページ設定 
                RefTop = 200
                Me.Int1ページ目書き込み行 = 0
                Page数 = Page数 + 1

                m印刷処理.PrintDataListOfList.Add(printDataList)
                ThisBlockPdList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If
            ' p restarts at 1 for each chunk, so the row-count addition below happens once per
            ' chunk, not once per item.
            Dim p As Integer = 0

            For Each subDataItem In item
                p += 1
                ' This adds iGoukeiGyosu once per page chunk, on its first item.
                If p = 1 Then Int1ページ目書き込み行 += iGoukeiGyosu
                ' Passes the chunk number and the item's position in the chunk along with the
                ' shared page state.
                PrintShizisyoBody4(ppp, printDataList, RefTop, subDataItem, p, printWidth, ioBottom)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Draws a gray 210-wide label cell at ileft, then copies it to the right as a blank value
    ''' cell. Reftop is moved to the label's bottom before the copy is made.
    ''' </summary>
    Private Sub m_Print薬剤枠(ByRef pdList As List(Of c印刷_Cell), ByRef Reftop As Integer, ByVal printWidth As Integer, ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護, _
                              ByVal ileft As Integer, ByVal iHeight As Integer)
        Dim pd As New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = " 投与中の薬 "
            .Text2 = " 剤の用量・ "
            .Text3 = " 用法"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = ileft
            .top = Reftop
            .height = iHeight
            .width = 210
            .BackColor = mPrintBackColor_Gray
        End With
        Reftop = pd.top + pd.height
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            ' Stretches the value cell to the right edge. For example, with printWidth 1000 and
            ' the copy starting at 210, the width is 790.
            .width = printWidth - .left
            .BackColor = Color.Empty
        End With
    End Sub


    ''' <summary>
    ''' チェックボックスの丸（⇒他のステーションへの指示についての丸）を作成する
    ''' </summary>
    Private Sub m_Print他ステーションへの指示_丸(ByRef pdList As List(Of c印刷_Cell), ByRef Reftop As Integer, ByVal printWidth As Integer, ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護, _
                          ByVal IsAri As cデータ_提供サービス計画書_訪問看護指示書.en他STへの指示)
        ' The circle cell does not change Reftop, so it sits on top of whatever row is drawn at
        ' that height. あり puts it at left 105 and なし at left 40.
        Dim pd As New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .WithCircle = 15
            Select Case IsAri
                Case cデータ_提供サービス計画書_訪問看護指示書.en他STへの指示.あり
                    .left = 105
                Case cデータ_提供サービス計画書_訪問看護指示書.en他STへの指示.なし
                    .left = 40
                Case cデータ_提供サービス計画書_訪問看護指示書.en他STへの指示.未記入
                    ' With 未記入, left is never set and WithCircle is 0, so nothing visible is
                    ' drawn.
                    .WithCircle = 0

            End Select

            .top = Reftop
            .height = 35
            .width = 20
        End With
    End Sub

    Private Sub m_Print介護事業所への指示_丸(ByRef pdList As List(Of c印刷_Cell), ByRef Reftop As Integer, ByVal printWidth As Integer, ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護, _
                          ByVal IsAri As cデータ_提供サービス計画書_訪問看護指示書.en介護事業所への指示)
        ' Same layout as the other-station circle: 105 for あり, 40 for なし, and no circle for 未記入.
        ' Reftop is left unchanged.
        Dim pd As New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .WithCircle = 15
            Select Case IsAri
                Case cデータ_提供サービス計画書_訪問看護指示書.en介護事業所への指示.あり
                    .left = 105
                Case cデータ_提供サービス計画書_訪問看護指示書.en介護事業所への指示.なし
                    .left = 40
                Case cデータ_提供サービス計画書_訪問看護指示書.en介護事業所への指示.未記入
                    .WithCircle = 0

            End Select

            .top = Reftop
            .height = 35
            .width = 20
        End With
    End Sub

    ''' <summary>
    ''' A full-width gray title row 40 high. RefTop moves to its bottom so the next cells follow
    ''' directly below.
    ''' </summary>
    Private Sub m_PrintShizisyo留意事項タイトル(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printwidth As Integer)
        Dim pd As New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "留意事項及び指示事項"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .top = RefTop
            .height = 40
            .width = printwidth
            .BackColor = mPrintBackColor_Gray
        End With
        RefTop = pd.top + pd.height
    End Sub

    ''' <summary>
    ''' Breaks the page only when the requested rows do not fit. If Int書き込み可能行数(Page数) is at least
    ''' the requested count, it returns False and changes nothing. The ByRef parameter Int1ページ目書き込み行
    ''' hides the member of the same name, so the caller's variable is what gets updated.
    ''' </summary>
    Public Function f_ChangePage_行数指定で改ページ(ByVal i印刷しようとしている行数 As Integer, ByRef Int1ページ目書き込み行 As Integer, _
               ByRef printDataList As List(Of c印刷_Cell), ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef RefTop As Integer, ByRef Page数 As Integer) As Boolean

        Dim disp残り行数 As Integer = Me.Int書き込み可能行数(Page数)
        If disp残り行数 >= i印刷しようとしている行数 Then
            Return False
        End If
        Dim preint1ページ目書き込み行 As Integer = Int1ページ目書き込み行

        Dim pre_RefTop As Integer = RefTop

        ' Adds the rows first, then asks the no-rows-left check to decide. If no break happens,
        ' the counter and RefTop are put back, so a failed attempt leaves the state as it was.
        Int1ページ目書き込み行 = Int1ページ目書き込み行 + i印刷しようとしている行数
        Dim flag As Boolean = Me.f_ChangePage_残り行数無しなら改ページ(Int1ページ目書き込み行, printDataList, ThisBlockPdList, RefTop, Page数)
        If flag Then
        Else
            Int1ページ目書き込み行 = preint1ページ目書き込み行
            RefTop = pre_RefTop
        End If
        Return flag
    End Function

    Public Function f_ChangePage_残り行数無しなら改ページ(ByRef Int1ページ目書き込み行 As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef RefTop As Integer, ByRef Page数 As Integer) As Boolean
        ' While any writable rows remain for Page数, nothing changes and it returns False.
        If Me.Int書き込み可能行数(Page数) > 0 Then
            Return False
        End If

        '改ページ設定 
        RefTop = 200
        Int1ページ目書き込み行 = 0
        Page数 = Page数 + 1

        m印刷処理.PrintDataListOfList.Add(printDataList)
        ThisBlockPdList.Add(printDataList)
        printDataList = New List(Of c印刷_Cell)
        ' Unlike the chunk loop in m_PrintShizisyoBody4, this fresh page list starts with one
        ' frameless blank cell.
        Dim ndle As New c印刷_Cell
        ndle.NoFrame = True
        printDataList.Add(ndle)
        Return True

    End Function


    '*****************訪問看護計画書用///

    Public ReadOnly Property _p最大_印刷可能行数() As Integer
        Get
            ' Uses the row count for page 2 onward as the largest number of rows that can be
            ' printed.
            Return Int2ページ目以降行数
        End Get
    End Property

    ''' <summary>
    ''' For each drug, each of the five fields is decoded and passed to MakeSentence with its own
    ''' per-line character width. The largest Length - 1 among the five, floored at 0, is added to
    ''' the total. For example, values 2, 0, 1, 0 and 0 add 2 for that drug. An empty list returns
    ''' 0.
    ''' </summary>
    Public Function f_Count薬剤_印刷行数(ByVal iリスト As List(Of cデータ_提供サービス計画書_訪問看護指示書_薬剤)) As Integer

        Dim RetValue As Integer = 0
        For Each item In iリスト
            Dim GyoAmari As Integer = 0
            GyoAmari = Math.Max(GyoAmari, fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(item.p薬剤名, True), m一行当たりの文字数_薬剤_薬剤名, vbCrLf, False, False).Length - 1)
            GyoAmari = Math.Max(GyoAmari, fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(item.p用量, True), m一行当たりの文字数_薬剤_用量, vbCrLf, False, False).Length - 1)
            GyoAmari = Math.Max(GyoAmari, fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(item.p用法, True), m一行当たりの文字数_薬剤_用法, vbCrLf, False, False).Length - 1)
            GyoAmari = Math.Max(GyoAmari, fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(item.p期間, True), m一行当たりの文字数_薬剤_期間, vbCrLf, False, False).Length - 1)
            GyoAmari = Math.Max(GyoAmari, fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(item.p備考, True), m一行当たりの文字数_薬剤_備考, vbCrLf, False, False).Length - 1)
            RetValue += GyoAmari
        Next

        Return RetValue
    End Function

    
End Class

''' <summary>
''' One drug row of the instruction document: name, dose, usage, period and notes, plus keys to the
''' user and the instruction record.
''' </summary>
Public Class cデータ_提供サービス計画書_訪問看護指示書_薬剤
	Inherits cデータ_基本
	Public pNo As Integer
    Public PK_薬剤 As Integer

    Public p薬剤名 As String
    Public p用量 As String
    Public p用法 As String
    Public p期間 As String
    Public p備考 As String


    Public FK_利用者 As String

    ''' <summary>FK_指示書基準</summary>
    Public FK_指示書基準 As Integer
    Public 計画書番号 As Integer

    ''' <summary>
    ''' Backing field for _IsUpdate. The constructor sets it to False.
    ''' </summary>
    Private mIsUpdate As Boolean
    Public Property _IsUpdate() As Boolean
        Get
            Return mIsUpdate
        End Get
        Set(ByVal Value As Boolean)
            mIsUpdate = Value
        End Set
    End Property

    ''' <summary>
    ''' iNo is stored in PK_薬剤, not in pNo. 更新キー is a member of the base class.
    ''' </summary>
    Public Sub New(ByVal i更新キー As String, ByVal iName As String, ByVal iRyou As String, ByVal iHou As String, ByVal iKikan As String, ByVal iBikou As String, ByVal iNo As Integer)
        mIsUpdate = False
        Me.更新キー = i更新キー
        Me.p薬剤名 = iName

        Me.p用量 = iRyou
        Me.p用法 = iHou
        Me.p期間 = iKikan
        Me.p備考 = iBikou
        Me.PK_薬剤 = iNo
    End Sub

    ''' <summary>
    ''' Shows the update key, a space, then the drug name.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Me.更新キー & " " & Me.p薬剤名
    End Function

    ''' <summary>
    ''' Returns the runtime type, which is this class or a subclass.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function
End Class
