' Builds a one-day list of report-and-contact records. The constructor keeps only records dated on
' the target day and wraps each record's time, reporter, category and content into fixed-width
' line arrays. It pads the four cells of a record to one height, splits the rows into 60-line
' pages and fills the last page with a blank row. The result goes into a DataTable that is bound
' as the report's data source. At print time Detail_Format reads the PageBreak column row by row
' to force page breaks, and Detail_BeforePrint stretches the detail band's text boxes and shapes
' to the tallest text box.
Imports fc.C帳票
Imports fc.ExcelUtility
Imports FcCshrp
Imports FcReports
Imports TelmeVik.fcFaxOut.fcFaxOut
Imports System.Linq
Imports fc
Imports FcCshrp.職員
Partial Public Class rpt連絡報告一覧
    ''' <summary>
    ''' Column names are the member names, and the member order fixes the indices 0 to 4 that the
    ''' constructor writes through data.Item.
    ''' </summary>
    Private Enum 列名
        時刻
        報告者
        分類
        内容
        PageBreak
    End Enum

    ''' <summary>
    ''' Counts Detail_BeforePrint calls.
    ''' </summary>
    Protected mDetailCount As Integer = 0
    ''' <summary>
    ''' Row index into mデータ for the next Detail_Format call, so it assumes one Format event per data
    ''' row, in row order.
    ''' </summary>
    Protected mDetail_FormatCount As Integer = 0
    Private mデータ As DataTable
    Public Sub New(ByVal arg印刷事業所名称 As String, ByVal データ As c記録系データ_日常業務_報告連絡)

        Call InitializeComponent()
        Dim data_table As New DataTable

        With data_table.Columns
            .Add(列名.時刻.ToString)
            .Add(列名.報告者.ToString)
            .Add(列名.分類.ToString)
            .Add(列名.内容.ToString)
            .Add(列名.PageBreak.ToString)
        End With

        mデータ = data_table
        Txtヘッダ中央.Text = "報告連絡一覧"
        Txtヘッダ右上.Text = "印刷日：" & d日付関係.和暦YMD(データ.作成年月日, True)

        txtV対象年月日.Text = d日付関係.和暦YMD(データ.対象年月日, True)
        txtV作成者_氏名.Text = データ.計画作成者

        Txtフッタ左.Text = arg印刷事業所名称

        With データ
            Dim FullLines = New List(Of List(Of m印刷処理.c複数行))
            Dim LineOne = New List(Of m印刷処理.c複数行)
            Dim OneLine As m印刷処理.c複数行 = New m印刷処理.c複数行
            Dim LineLength As New Integer
            LineLength = 0

            For Each 記録情報 As c記録系_基本 In .詳細行リスト

                ' Dates are compared as Gregorian YMD strings, so the time of day does not matter.
                If (d日付関係.西暦YMD(.対象年月日) <> d日付関係.西暦YMD(記録情報.年月日)) Then
                    Continue For
                End If

                ' Only slots 0 to 3 are filled; the rest stay 0 and never raise the maximum.
                Dim LineAllLength As Integer() = New Integer(6) {}
                LineLength = 0
                LineOne = New List(Of m印刷処理.c複数行)

                Dim s記録者 As String = mCashManager.Get職員情報(記録情報.報告者).Sei & " " & mCashManager.Get職員情報(記録情報.報告者).Mei
                OneLine = New m印刷処理.c複数行
                OneLine.本文 = m印刷処理.MakeSentence(d日付関係.時間HM(記録情報.時刻, True), 5, Environment.NewLine, False)
                LineAllLength(0) = OneLine.本文.Length
                LineOne.Add(OneLine)

                OneLine = New m印刷処理.c複数行
                OneLine.本文 = m印刷処理.MakeSentence(s記録者, 9, Environment.NewLine, False)
                LineAllLength(1) = OneLine.本文.Length
                LineOne.Add(OneLine)

                OneLine = New m印刷処理.c複数行
                ' With no service type, the category is followed by one line break and the empty
                ' type; otherwise a blank line separates the category from the short name of the
                ' parsed service type.
                If 記録情報.サービス種類 Is Nothing OrElse 記録情報.サービス種類.Length = 0 Then
                    OneLine.本文 = m印刷処理.MakeSentence(記録情報.分類 & Environment.NewLine & 記録情報.サービス種類, 11, Environment.NewLine, False)
                Else
                    Dim サービス種類 = en.StringToenum(Of en.サービス種類)(記録情報.サービス種類, True)
                    OneLine.本文 = m印刷処理.MakeSentence(
                        記録情報.分類 & Environment.NewLine _
                        & Environment.NewLine _
                        & KaigoSeriveTypeInfos.getサービス種類情報(サービス種類).短縮名称, 11, Environment.NewLine, False)
                End If

                LineAllLength(2) = OneLine.本文.Length
                LineOne.Add(OneLine)

                Dim 利用者Head As String = ""
                ' The user heading and a blank line are added only when the user's surname is
                ' non-empty.
                If (mCashManager.Get利用者情報(記録情報.FK_利用者).Sei <> "") Then
                    利用者Head = "【利用者】" & Environment.NewLine _
                         & mCashManager.Get利用者情報(記録情報.FK_利用者).Sei & " " & mCashManager.Get利用者情報(記録情報.FK_利用者).Mei _
                         & Environment.NewLine _
                         & Environment.NewLine
                Else
                    利用者Head = ""

                End If

                OneLine = New m印刷処理.c複数行
                OneLine.本文 = m印刷処理.MakeSentence(利用者Head & 記録情報.内容, 28, Environment.NewLine, False)
                LineAllLength(3) = OneLine.本文.Length
                LineOne.Add(OneLine)

                For Each w As Integer In LineAllLength
                    If w > LineLength Then LineLength = w
                Next

                ' The tallest column sets the row's upper bound: a longest array of 6 elements
                ' gives bound 5, and up to 4 elements gives bound 3.
                If LineLength <= 3 Then
                    LineLength = 3
                Else
                    LineLength -= 1
                End If
                ' Padding every column to the same bound keeps a record's four cells the same
                ' number of lines through pagination and printing.
                For Each sentence As m印刷処理.c複数行 In LineOne
                    ReDim Preserve sentence.見出し(LineLength)
                    ReDim Preserve sentence.本文(LineLength)
                Next

                FullLines.Add(LineOne)

            Next

            Dim PageList = m印刷処理.ChangePageList(FullLines, 60, 60, True)
            Add_ダミー行(PageList, 60)

            Dim NowPage As Integer = 1
            For Each page As List(Of List(Of m印刷処理.c複数行)) In PageList
                For Each line As List(Of m印刷処理.c複数行) In page
                    Dim data As DataRow = mデータ.NewRow
                    data.Item(0) = 本文To本文_改行有り(line(0).本文)
                    data.Item(1) = 本文To本文_改行有り(line(1).本文)
                    data.Item(2) = 本文To本文_改行有り(line(2).本文)
                    data.Item(3) = 本文To本文_改行有り(line(3).本文)
                    mデータ.Rows.Add(data)
                Next
                ' Marks the last row of every page but the final one: with 3 pages, pages 1 and 2
                ' get TRUE (3>1, 3>2) and page 3 does not.
                If PageList.Count > NowPage Then
                    mデータ.Rows(mデータ.Rows.Count - 1).Item(4) = "TRUE"
                    NowPage += 1
                End If
            Next

        End With

        Me.DataSource = mデータ
    End Sub

    ''' <summary>
    ''' Joins elements from index 1 onward with line breaks and ignores index 0. A Nothing element
    ''' after index 1 becomes a single space, so {x,"a",Nothing,"b"} gives the lines "a", " " and
    ''' "b". An array of one element or fewer gives "".
    ''' </summary>
    Public Function 本文To本文_改行有り(ByVal strs As String()) As String
        Dim ret = ""
        If strs.Length > 1 Then ret = strs(1) & ""
        For i = 2 To strs.Length - 1
            ret &= Environment.NewLine & strs(i)

            If strs(i) Is Nothing Then
                ret &= " "
            End If
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Sums the 行数 of each row's first cell on the final page. Below Page, it appends one row of
    ''' empty cells whose arrays have upper bound Page minus that total, so 45 used lines give bound
    ''' 15.
    ''' </summary>
    Private Sub Add_ダミー行(ByVal PageList As List(Of List(Of List(Of m印刷処理.c複数行))), ByVal Page As Integer)
        Dim Last = PageList.Item(PageList.Count - 1)

        Dim AllPage As Integer = 0
        For NowCount = 0 To Last.Count - 1
            AllPage += Last(NowCount).Item(0).行数
        Next

        If Page <= AllPage Then Exit Sub

        Dim Sentence = New List(Of m印刷処理.c複数行)
        For NowCount = 0 To Last(0).Count - 1
            Sentence.Add(New m印刷処理.c複数行)
        Next
        For Each s As m印刷処理.c複数行 In Sentence
            ReDim Preserve s.見出し(Page - AllPage)
            ReDim Preserve s.本文(Page - AllPage)
        Next

        Last.Add(Sentence)
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        BeforePrint_Customize_Begin()

        BeforePrint_高さの調整処理()

        BeforePrint_Customize_End()
        mDetailCount += 1
    End Sub

    Overridable Sub BeforePrint_Customize_Begin()

    End Sub

    ''' <summary>
    ''' The first pass finds the tallest TextBox and the second grows shorter TextBoxes and Shapes
    ''' to that height, never shrinking any. Types are matched by exact name, so subclasses are
    ''' skipped.
    ''' </summary>
    Overridable Sub BeforePrint_高さの調整処理()

        Dim 高さ As Single = 0
        For Each ctl As DataDynamics.ActiveReports.ARControl In Detail.Controls
            Dim type = ctl.GetType.ToString
            If type = GetType(DataDynamics.ActiveReports.TextBox).ToString Then
                Dim txt = CType(ctl, DataDynamics.ActiveReports.TextBox)
                If 高さ < txt.Height Then 高さ = txt.Height
            End If
        Next

        For Each ctrl As DataDynamics.ActiveReports.ARControl In Detail.Controls
            Select Case ctrl.GetType.ToString
                Case GetType(DataDynamics.ActiveReports.TextBox).ToString
                    Dim txt = CType(ctrl, DataDynamics.ActiveReports.TextBox)
                    If txt.Height < 高さ Then txt.Height = 高さ
                Case GetType(DataDynamics.ActiveReports.Shape).ToString
                    Dim rct = CType(ctrl, DataDynamics.ActiveReports.Shape)
                    If rct.Height < 高さ Then rct.Height = 高さ
            End Select
        Next
    End Sub

    Overridable Sub BeforePrint_Customize_End()

    End Sub

    Overridable Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' The break is reset to None on rows without TRUE (checked case-insensitively), so an
            ' earlier row's break does not carry over.
            If mデータ.Columns.Contains(列名.PageBreak.ToString) Then
                If mDetail_FormatCount < mデータ.Rows.Count Then
                    If UCase(mデータ.Rows(mDetail_FormatCount).Item(列名.PageBreak.ToString).ToString) = "TRUE" Then
                        Detail.NewPage = DataDynamics.ActiveReports.NewPage.After
                    Else
                        Detail.NewPage = DataDynamics.ActiveReports.NewPage.None
                    End If
                End If
            End If
            ' Advances on every Format call, even past the last row.
            mDetail_FormatCount += 1
        Catch ex As Exception
        End Try
    End Sub

End Class
