''' <summary>
''' Holds one preventive-care service evaluation sheet: header fields stored through the base class,
''' an array of detail rows, and a queue of rows to delete. LoadData reads the header first and then
''' reloads the rows by the header's FK_計画_基準. SaveData saves the header, copies its keys into each
''' row, saves every row, and then processes the delete queue. SaveData_Ado and DeleteData_Ado
''' refresh the user's management information after the base write succeeds. PrintKeikakusyo wraps
''' each row's seven text columns and splits the rows into pages, then builds header, body and
''' footer cells into one cell list per page.
''' </summary>
Public Class cデータ_予防計画書_サービス評価表
    Inherits cデータ_基本

    ''' <summary>
    ''' Key shared with the detail rows: LoadData filters the detail table on it, and SaveData
    ''' writes it into every row before saving that row.
    ''' </summary>
    Public FK_計画_基準 As Int32
    Public 計画書番号 As Int32
    Public 計画変更日 As Date
    Public FK_利用者 As String
    Public 姓名 As String
    Public 総合的な方針 As String
    Public 支援センター意見 As String
    ''' <summary>
    ''' This flag and the other Boolean fields below it print in the footer as a filled square (■)
    ''' when True and an empty square (□) when False.
    ''' </summary>
    Public プラン継続 As Boolean
    Public プラン変更 As Boolean
    Public その他1 As Boolean
    Public その他2 As Boolean
    ''' <summary>
    ''' Label printed after the その他1 check box whether or not the box is ticked; その他2_項目 is used the
    ''' same way.
    ''' </summary>
    Public その他1_項目 As String
    Public その他2_項目 As String
    Public 終了1 As Boolean
    Public 介護給付 As Boolean
    Public 予防給付 As Boolean
    Public 特定高齢者 As Boolean
    Public 一般高齢者 As Boolean
    Public 終了2 As Boolean
    ''' <summary>
    ''' A null date prints as a blank era placeholder in the page-1 header; any other value prints
    ''' as a Japanese-era date.
    ''' </summary>
    Public 評価日 As Date

    ''' <summary>
    ''' Holds three blank rows after ClearData and the loaded rows after LoadData. SaveData and
    ''' PrintKeikakusyo walk this array; SaveData skips Nothing elements.
    ''' </summary>
    Private _詳細行データ() As cデータ_予防サービス評価表_行
    ''' <summary>
    ''' These rows are queued for deletion. SaveData processes them and then keeps only the rows
    ''' whose delete failed.
    ''' </summary>
    Private _削除行データ As List(Of cデータ_基本)

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Property 詳細行データ() As cデータ_予防サービス評価表_行()
        Get
            Return _詳細行データ
        End Get
        Set(ByVal value As cデータ_予防サービス評価表_行())
            _詳細行データ = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the queue list itself, so callers can add rows to it directly. If the queue is
    ''' Nothing, SaveData skips delete processing entirely.
    ''' </summary>
    Public Property 削除行データ() As List(Of cデータ_基本)
        Get
            Return _削除行データ
        End Get
        Set(ByVal value As List(Of cデータ_基本))
            _削除行データ = value
        End Set
    End Property

    ''' <summary>
    ''' Binds the object to the header table with no item list.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_予防_サービス評価表01_基本")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        'リストに追加しない項目はここに入力（フォームに存在しないもの）
        ModifyList("FK_計画_基準")
        ModifyList("FK_利用者")
        ModifyList("姓名")
        ModifyList("計画書番号")
        ModifyList("計画変更日")
    End Sub
    Public Overrides Sub ClearData()
        Dim i As Integer
        MyBase.ClearData()
        ' Each ReDim Preserve resizes the array to i+1 elements, so the first pass cuts any longer
        ' array down to one element. The loop always ends with exactly three new blank rows.
        For i = 0 To 3 - 1
            ReDim Preserve _詳細行データ(i)
            _詳細行データ(i) = New cデータ_予防サービス評価表_行
        Next i
    End Sub
    Public Overrides Function LoadData(Optional ByVal defaultTblName As String = "", _
                                       Optional ByVal defaultFindStr As String = "", _
                                       Optional ByVal defaultOrderStr As String = "") As Boolean
        Dim ret As Boolean
        ret = MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)

        ' Runs even when the header load fails, and its result never changes ret. FK_計画_基準 must
        ' already be filled by the base load, because the filter string is built from it. Rows
        ' come back ordered by their 計画書番号 column.
        _詳細行データ = cデータ_基本.MakeList(Of cデータ_予防サービス評価表_行)("T_サービス計画_予防_サービス評価表02_詳細", String.Format("[FK_計画_基準]='{0}'", FK_計画_基準), "[計画書番号]", "")
        Return ret
    End Function

    ''' <summary>
    ''' Both branches are empty, so the method succeeds for new and existing sheets alike.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            '新規
        Else
            '既存
        End If

        Return True

    End Function
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            '新規
        Else
            '既存
        End If
        ' The header is written first. If that write fails, the method returns False and the
        ' management-info update below is skipped.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False

        '管理情報更新
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)

        Return True

    End Function
    Public Overrides Function SaveData_Extra(ByVal adoObj As cAdo, ByRef isUpdate As Boolean) As Boolean
        ' Always reports an update and succeeds.
        isUpdate = True
        Return True
    End Function
    Public Overrides Function SaveData(ByVal isNew As Boolean, Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean
        Dim ret As Boolean
        Dim データ As cデータ_予防サービス評価表_行
        ret = MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)
        ' Rows are saved only after the header save succeeds, and they receive the header's key
        ' fields first. A failed row save or delete makes ret False.
        If ret = True AndAlso 詳細行データ IsNot Nothing Then

            For Each データ In 詳細行データ
                If データ IsNot Nothing Then
                    データ.姓名 = 姓名
                    データ.FK_計画_基準 = FK_計画_基準
                    データ.FK_利用者 = FK_利用者
                    ' For a new header, every row's key is cleared, so each row is inserted even
                    ' if it carried a key from elsewhere. A row with a non-empty key is updated in
                    ' place.
                    If isNew Then データ.更新キー = ""
                    If データ.更新キー <> "" Then
                        If データ.SaveData(False) = False Then ret = False
                    Else
                        If データ.SaveData(True) = False Then ret = False
                    End If
                End If
            Next
            '削除データ処理
            If _削除行データ IsNot Nothing Then
                ' A new sheet has no stored rows of its own, so any keys belong to another sheet and
                ' the queue is only emptied. Rows whose delete failed stay queued for the next save.
                If isNew Then
                    _削除行データ.Clear()
                ElseIf Not Delete削除行データ(_削除行データ) Then
                    ret = False
                End If
            End If
        End If
        Return ret
    End Function
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        ' Management info for FK_利用者 is refreshed only after the base delete succeeds.
        If MyBase.DeleteData_Ado(adoObj) = False Then Return False

        '管理情報更新
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)

        Return True
    End Function
    ''' <summary>
    ''' Builds one cell list per page and appends each to PrintDataListOfList; the footer goes onto
    ''' the last page or onto an added page. 詳細行データ must not be Nothing, because the loop reads it
    ''' directly.
    ''' </summary>
    Public Sub PrintKeikakusyo(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), ByVal K1Data As cデータ_予防計画書_基本情報1)
        Dim VdRowList As New List(Of List(Of m印刷処理.c複数行))
        Dim MvLine As New List(Of m印刷処理.c複数行)
        Dim mKomoku As New m印刷処理.c複数行
        '印刷データを作成する
        For Each DD As cデータ_予防サービス評価表_行 In 詳細行データ
            MvLine = New List(Of m印刷処理.c複数行)
            ' One entry per column, in the order 目標, 評価期間, 達成状況, 達成, 本人家族の意見, 計画作成者の評価, 今後の方針.
            ' This order matches the column widths in the header and the StrList indices 0 to 6
            ' used by PrintKeikakusyoBody.
            Dim maxLine(6) As Integer
            Dim max As Integer = 0

            mKomoku = New m印刷処理.c複数行

            ' Each column is wrapped at its own character width, here 10. The length of the
            ' resulting array is recorded as that column's line count.
            mKomoku.本文 = m印刷処理.MakeSentence(DD.目標, 10, vbCrLf, False)
            maxLine(0) = mKomoku.本文.Length
            MvLine.Add(mKomoku)
            mKomoku = New m印刷処理.c複数行
            mKomoku.本文 = m印刷処理.MakeSentence(DD.評価期間, 6, vbCrLf, False)
            maxLine(1) = mKomoku.本文.Length
            MvLine.Add(mKomoku)
            mKomoku = New m印刷処理.c複数行
            mKomoku.本文 = m印刷処理.MakeSentence(DD.達成状況, 16, vbCrLf, False)
            maxLine(2) = mKomoku.本文.Length
            MvLine.Add(mKomoku)
            mKomoku = New m印刷処理.c複数行
            ' Only the printed text is padded; 達成 on the row keeps the stored choice value. The
            ' six-character value fills exactly two lines at the width of 3 used below.
            mKomoku.本文 = m印刷処理.MakeSentence(If(DD.達成 = "一部達成", "一部　達成　", DD.達成), 3, vbCrLf, False)
            maxLine(3) = mKomoku.本文.Length
            MvLine.Add(mKomoku)
            mKomoku = New m印刷処理.c複数行
            mKomoku.本文 = m印刷処理.MakeSentence(DD.本人家族の意見, 13, vbCrLf, False)
            maxLine(4) = mKomoku.本文.Length
            MvLine.Add(mKomoku)
            mKomoku = New m印刷処理.c複数行
            mKomoku.本文 = m印刷処理.MakeSentence(DD.計画作成者の評価, 13, vbCrLf, False)
            maxLine(5) = mKomoku.本文.Length
            MvLine.Add(mKomoku)
            mKomoku = New m印刷処理.c複数行
            mKomoku.本文 = m印刷処理.MakeSentence(DD.今後の方針, 22, vbCrLf, False)
            maxLine(6) = mKomoku.本文.Length
            MvLine.Add(mKomoku)

            ' The tallest column sets the row height. For example, if 目標 wraps to an array of 4
            ' and the others to 2, max becomes 4.
            For Each s As Integer In maxLine
                If s > max Then max = s
            Next
            For Each KM As m印刷処理.c複数行 In MvLine
                ' Every column in the row gets the same 行数, so the row's cells line up.
                KM.行数 = max - 1
            Next
            For Each KM As m印刷処理.c複数行 In MvLine
                ' Resizing to max-1 gives every array length max. Shorter columns are padded with
                ' empty entries, so the body can read every index up to max-1 in every column.
                ReDim Preserve KM.見出し(max - 1)
                ReDim Preserve KM.本文(max - 1)
            Next
            VdRowList.Add(MvLine)
        Next
        '1ページに印刷可能な件数に収められるよう、印刷データを再整理する
        Dim VdPageList As List(Of List(Of List(Of m印刷処理.c複数行))) = m印刷処理.ChangePageList(VdRowList, 30, 34, True)
        Dim pWidth As Int16 = m印刷処理.PrintableSize.Width
        Dim PDataList As New List(Of c印刷_Cell)
        Dim TopLine As Integer = 0
        Dim PageNo As Integer = 0
        For Each VdRow As List(Of List(Of m印刷処理.c複数行)) In VdPageList      '項目リストの繰り返し
            PageNo += 1
            ' Each page restarts its vertical position. The header sets TopLine to just below the
            ' column titles, and each body row moves it down by that row's height.
            TopLine = 0
            PDataList = New List(Of c印刷_Cell)
            PrintKeikakusyoHeader(printType, PageNo, K1Data, PDataList, TopLine, pWidth)
            Dim LineNo As Integer = 0
            For Each VL As List(Of m印刷処理.c複数行) In VdRow    '行（List)のリスト
                LineNo += 1
                PrintKeikakusyoBody(printType, PDataList, TopLine, VL, LineNo, PageNo, pWidth)
            Next
            ' The list is added before the footer runs. Footer cells later added to the same
            ' PDataList therefore still appear on the last page.
            PrintDataListOfList.Add(PDataList)
        Next
        ' Based on how far the last page reached. Past 1500, the footer goes onto a new, otherwise
        ' empty page starting at the top. Otherwise it is appended to the last page's list.
        If TopLine > 1500 Then
            PDataList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(PDataList)
            TopLine = 0
        End If
        Call printKeikakusyoFooter(printType, PDataList, K1Data, TopLine, pWidth)



    End Sub
    ''' <summary>
    ''' Page 1 gets the title, evaluation date, user name and plan-creator name, and starts the
    ''' column titles at 200. Later pages start them at 50. RefTop returns the bottom of the title
    ''' row.
    ''' </summary>
    Private Sub PrintKeikakusyoHeader(ByVal printType As Integer, ByVal PageNo As Integer, ByVal kd1 As cデータ_予防計画書_基本情報1, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)

        Dim 横_間 As Integer = 10
        Dim 上_タイトル As Integer = 50
        Dim pd1 As c印刷_Cell
        Dim pd2 As c印刷_Cell
        If PageNo = 1 Then
            pd1 = New c印刷_Cell
            pdList.Add(pd1)
            With pd1
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 13
                .FontBold = True
                .Text1 = "介護予防支援・サービス評価表"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                .left = 0
                .top = 上_タイトル
                .height = 50
                .width = printWidth
            End With
            ' The date label is copied at the title cell's position and right-aligned. The value
            ' cell that follows is copied at the same position again, so label and value share one
            ' frame area.
            pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pd1
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Fontsize = 10
                .WithUnderLine = 1
                .Text1 = "評価日" & Space(20)
            End With
            pd2 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pd2
                .Fontsize = 11
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                If mAdo.isNullDate(評価日) Then
                    .Text1 = "平成　　年　月　日"
                Else
                    .Text1 = fc.d日付関係.和暦YMD(評価日, False)
                End If
                ' The ten leading spaces push the date text so it sits separately from the label
                ' in the same underlined area.
                .Text1 = Space(10) & .Text1

            End With
            ' The user-name row sits below the title. It takes half the page width, and the
            ' creator-name cell is placed to its right.
            pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
            With pd1
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = 80
                .Fontsize = 10
                .WithUnderLine = 1
                .Text1 = "利用者氏名" & Space(25) & "様"
                .width = printWidth / 2


            End With
            pd2 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pd2
                .Fontsize = 11
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' The name comes from K1Data's user key, not from this sheet's own FK_利用者.
                .Text1 = Space(12) & サービス計画_共通_印刷Cell.Get個人情報保護用_利用者名(kd1.FK_利用者)

            End With






            pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.右, 1)
            pd1.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            pd1.Fontsize = 10
            pd1.WithUnderLine = 1
            pd1.Text1 = "計画作成者氏名" & Space(40)
            pd1.width = printWidth / 2

            pd2 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.同位置, 1)
            pd2.Fontsize = 11
            pd2.FontBold = False
            pd2.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Looks up the creator's staff record by the plan-creator code in K1Data.
            pd2.Text1 = Space(14) & mCashManager.Get職員情報(kd1.計画作成者コード).氏名
            RefTop = 200

        Else
            RefTop = 50

        End If

        ' These widths add up to 2775 and must match the identical widths in PrintKeikakusyoBody,
        ' or the body columns will not line up under the titles.
        Dim 横_目標_ = 335
        Dim 横_評価期間_ = 200
        Dim 横_達成_ = 540
        Dim 横_目標2_ = 110
        Dim 横_本人_ = 435
        Dim 横_計画作成者_ = 435
        Dim 横_今後の方針_ = 720

        Dim pd As c印刷_Cell
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .left = 0
            .top = RefTop
            .height = 100
            .width = 横_目標_
            .Text1 = "目標"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = 1
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = 横_評価期間_
            .Text1 = "評価期間"
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = 横_達成_
            .Text1 = "目標達成状況"
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = 横_目標2_
            .Text1 = "目標"
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = 横_本人_
            .Text1 = "目標達成しない原因"
            .Text2 = "（本人・家族の意見）"
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = 横_計画作成者_
            .Text1 = "目標達成しない原因"
            .Text2 = "（計画作成者の評価）"
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = 横_今後の方針_
            .Text1 = "今後の方針"

        End With


        ' Bottom of the last title cell, for example 200 + 100 = 300 on page 1.
        RefTop = pd.top + pd.height
    End Sub
    ''' <summary>
    ''' Draws one row: for each column, a framed cell sized to the row's line count with borderless
    ''' 40-high text cells inside it. RefTop is moved to the row's bottom.
    ''' </summary>
    Private Sub PrintKeikakusyoBody(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal PNo As Integer, ByVal printWidth As Integer)
        Dim strTop As Integer = RefTop
        Dim 横_目標_ = 335
        Dim 横_評価期間_ = 200
        Dim 横_達成_ = 540
        Dim 横_目標2_ = 110
        Dim 横_本人_ = 435
        Dim 横_計画作成者_ = 435
        Dim 横_今後の方針_ = 720
        Dim 行高さ_標準 = 40
        Dim 項目左位置 As Integer
        Dim ShowStr() As String = StrList(0).本文
        Dim pd As c印刷_Cell
        ' A column with one element or fewer is padded to six, so an empty row still prints a
        ' five-line-high box.
        If ShowStr.Length <= 1 Then
            ReDim Preserve ShowStr(5)
        End If

        '左位置
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = strTop
            ' 項目左位置 is never assigned, so the first column starts at left 0.
            .left = 項目左位置
            .height = ((ShowStr.Length - 1) * 40) + 10
            .width = 横_目標_

        End With

        ' pde keeps the framed cell. The next column is copied to the right of this frame, not the
        ' last text cell, so every column starts at the row's top.
        Dim pde As c印刷_Cell = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .NoFrame = True
            ' Text starts at index 1; element 0 of each wrapped array is not printed.
            .Text1 = ShowStr(1)
            .top = .top + 10
            .left = .left + 1
            .height = 40
        End With
        For i = 2 To ShowStr.Length - 1
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            pd.Text1 = ShowStr(i)
        Next

        ShowStr = StrList(1).本文
        If ShowStr.Length <= 1 Then
            ReDim Preserve ShowStr(5)
        End If
        pd = pd.CellCopy(pde, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = 横_評価期間_
        End With
        pde = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .NoFrame = True
            .Text1 = ShowStr(1)
            .top = .top + 10
            .left = .left + 1
            .height = 40
        End With
        For i = 2 To ShowStr.Length - 1
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            pd.Text1 = ShowStr(i)
        Next

        ShowStr = StrList(2).本文
        If ShowStr.Length <= 1 Then
            ReDim Preserve ShowStr(5)
        End If
        pd = pd.CellCopy(pde, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = 横_達成_
        End With
        pde = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .NoFrame = True
            .Text1 = ShowStr(1)
            .top = .top + 10
            .left = .left + 1
            .height = 40
        End With
        For i = 2 To ShowStr.Length - 1
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            pd.Text1 = ShowStr(i)
        Next

        ShowStr = StrList(3).本文
        If ShowStr.Length <= 1 Then
            ReDim Preserve ShowStr(5)
        End If
        pd = pd.CellCopy(pde, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = 横_目標2_
        End With
        pde = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .NoFrame = True
            .Text1 = ShowStr(1)
            .top = .top + 10
            .left = .left + 1
            .height = 40
        End With
        For i = 2 To ShowStr.Length - 1
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            pd.Text1 = ShowStr(i)
        Next

        ShowStr = StrList(4).本文
        If ShowStr.Length <= 1 Then
            ReDim Preserve ShowStr(5)
        End If
        pd = pd.CellCopy(pde, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = 横_本人_
        End With
        pde = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .NoFrame = True
            .Text1 = ShowStr(1)
            .top = .top + 10
            .left = .left + 1
            .height = 40
        End With
        For i = 2 To ShowStr.Length - 1
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            pd.Text1 = ShowStr(i)
        Next

        ShowStr = StrList(5).本文
        If ShowStr.Length <= 1 Then
            ReDim Preserve ShowStr(5)
        End If
        pd = pd.CellCopy(pde, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = 横_計画作成者_
        End With
        pde = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .NoFrame = True
            .Text1 = ShowStr(1)
            .top = .top + 10
            .left = .left + 1
            .height = 40
        End With
        For i = 2 To ShowStr.Length - 1
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            pd.Text1 = ShowStr(i)
        Next

        ShowStr = StrList(6).本文
        If ShowStr.Length <= 1 Then
            ' The last column is padded to seven elements, one more than the other columns. In an
            ' empty row its frame is therefore 250 high instead of 210.
            ReDim Preserve ShowStr(6)
        End If
        pd = pd.CellCopy(pde, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = 横_今後の方針_
        End With
        pde = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .NoFrame = True
            .Text1 = ShowStr(1)
            .top = .top + 10
            ' Only this column's text is shifted left; the other columns shift right by 1.
            .left = .left - 4
            .height = 40
        End With
        For i = 2 To ShowStr.Length - 1
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            pd.Text1 = ShowStr(i)
        Next


        ' The last column's final text cell ends exactly at that column's frame bottom, for
        ' example strTop + 10 + 3*40 for an array of length 4.
        RefTop = pd.top + pd.height
    End Sub
    ''' <summary>
    ''' Draws the overall-policy box, the center-opinion box and two check-box columns. It starts
    ''' 100 below RefTop and adds cells into the caller's list.
    ''' </summary>
    Private Sub printKeikakusyoFooter(ByVal printType As Integer, ByVal pdList As List(Of c印刷_Cell), ByVal kd1 As cデータ_予防計画書_基本情報1, ByRef RefTop As Integer, ByVal printWidth As Integer)
        Dim ShowStr(0) As String
        Dim i As Integer
        Dim 薄灰色 As Long = RGB(212, 212, 212)
        Dim 項目左位置 As Integer
        Dim pd As c印刷_Cell
        Dim pd0 As c印刷_Cell

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = ""
            .TextAlignV = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 項目左位置
            .width = printWidth / 3
            ' The 100 gap sits below the last body row, or below the page top when a new page was
            ' added.
            .top = RefTop + 100
            .height = 260
        End With
        pd0 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd0
            .NoFrame = True
            .Text1 = "総合的な方針"
            .height = 50
        End With
        ShowStr = m印刷処理.MakeSentence(総合的な方針, 24, vbCrLf, False)
        ' Resizing to six elements guarantees that indices 1 to 5 exist for short text and cuts
        ' off wrapped lines beyond the fifth.
        ReDim Preserve ShowStr(5)
        pd0 = pd0.CellCopy(pd0, pdList, en.印刷セル_コピー方向.下, 1)
        With pd0
            .Fontsize = 9
            .left = .left + 20
            .Text1 = ShowStr(1)
            .height = 40
        End With
        For i = 2 To 5
            pd0 = pd0.CellCopy(pd0, pdList, en.印刷セル_コピー方向.下, 1)
            With pd0

                .Text1 = ShowStr(i)
            End With
        Next
        ' The opinion title cell sits to the right of the policy box and spans the rest of the
        ' page width.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "地域包括支援センター意見"
            .height = 50
            .width = printWidth - CInt(printWidth / 3)
        End With
        ' The opinion text box sits below its title and is narrower than the title. The two
        ' check-box columns are placed to its right.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd

            .width = 1050
            .height = 210
        End With
        ShowStr = m印刷処理.MakeSentence(支援センター意見, 28, vbCrLf, False)
        ReDim Preserve ShowStr(5)
        pd0 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd0
            .NoFrame = True
            .Fontsize = 9
            .left = .left + 5
            .Text1 = ShowStr(1)
            .height = 40
        End With
        For i = 2 To 5
            pd0 = pd0.CellCopy(pd0, pdList, en.印刷セル_コピー方向.下, 1)
            With pd0

                .Text1 = ShowStr(i)
            End With
        Next
        ' 360-wide column of plan-outcome check boxes, stacked 40 apart from the opinion box's
        ' top.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = 360
        End With
        pd0 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd0

            .height = 40
            .NoFrame = True
            .Fontsize = 9
            If プラン継続 Then
                .Text1 = "■　プラン継続"
            Else
                .Text1 = "□　プラン継続"
            End If

        End With

        pd0 = pd0.CellCopy(pd0, pdList, en.印刷セル_コピー方向.下, 1)
        With pd0
            If プラン変更 Then
                .Text1 = "■　プラン変更"
            Else
                .Text1 = "□　プラン変更"
            End If
        End With
        pd0 = pd0.CellCopy(pd0, pdList, en.印刷セル_コピー方向.下, 1)
        With pd0
            If 終了1 Then
                .Text1 = "■　終了"
            Else
                .Text1 = "□　終了"
            End If
        End With
        pd0 = pd0.CellCopy(pd0, pdList, en.印刷セル_コピー方向.下, 1)
        With pd0
            If その他1 Then
                .Text1 = "■　" & その他1_項目
            Else
                .Text1 = "□　" & その他1_項目
            End If
        End With
        pd0 = pd0.CellCopy(pd0, pdList, en.印刷セル_コピー方向.下, 1)
        With pd0
            If その他2 Then
                .Text1 = "■　" & その他2_項目
            Else
                .Text1 = "□　" & その他2_項目
            End If
        End With

        ' 440-wide column of benefit-type check boxes, placed to the right of the plan-outcome
        ' column.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = 440
        End With
        pd0 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd0
            .height = 40
            .NoFrame = True
            .Fontsize = 9
            If 介護給付 Then
                .Text1 = "■　介護給付"
            Else
                .Text1 = "□　介護給付"
            End If
        End With

        pd0 = pd0.CellCopy(pd0, pdList, en.印刷セル_コピー方向.下, 1)
        With pd0
            If 予防給付 Then
                .Text1 = "■　予防給付"
            Else
                .Text1 = "□　予防給付"
            End If
        End With
        pd0 = pd0.CellCopy(pd0, pdList, en.印刷セル_コピー方向.下, 1)
        With pd0
            If 特定高齢者 Then
                .Text1 = "■　介護予防特定高齢者施策"
            Else
                .Text1 = "□　介護予防特定高齢者施策"
            End If
        End With
        pd0 = pd0.CellCopy(pd0, pdList, en.印刷セル_コピー方向.下, 1)
        With pd0
            If 一般高齢者 Then
                .Text1 = "■　介護予防一般高齢者施策"
            Else
                .Text1 = "□　介護予防一般高齢者施策"
            End If
        End With
        pd0 = pd0.CellCopy(pd0, pdList, en.印刷セル_コピー方向.下, 1)
        With pd0
            If 終了2 Then
                .Text1 = "■　終了"
            Else
                .Text1 = "□　終了"
            End If
        End With

    End Sub

End Class
