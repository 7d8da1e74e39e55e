' Prints one care plan's inquiries to service staff and their answers as a landscape report. The
' constructor fills the header fields, wraps each detail record's six columns to one shared line
' count, splits those rows into pages, and adds them to the Detail section as absolutely
' positioned text boxes with border rectangles. ChangePageList_項目中の改ページ無効 does the page split,
' 行の作成 turns pages into controls and page breaks, and テキスト生成 and 罫線生成 build each cell. mTxt理由行数,
' set in the constructor, links the pagination to the header events: a reason block longer than
' three lines makes the header taller, so the first page holds fewer rows.
Imports fc.fcReport.mReports

Public Class rpt居宅サービス照会内容
  Inherits FcReports.AbstractRptFc標準フォーマット_横_HF無し
  Dim コントロールリスト_Detail As New List(Of DataDynamics.ActiveReports.ARControl)
  ''' <summary>
  ''' Number of printed reason lines. The constructor sets it, the first-page capacity uses it, and
  ''' PageHeader_Format uses it to size the reason block.
  ''' </summary>
  Dim mTxt理由行数 As Integer = 0

  ''' <summary>
  ''' Row capacity of the last page when the signature footer is printed, which leaves room for that
  ''' footer.
  ''' </summary>
  Dim 最終ページ行数 As Integer = 26
  Dim ページ行数 As Integer = 30
  ''' <summary>
  ''' Height of one printed line. Cell heights and the reason block height are whole multiples of
  ''' it.
  ''' </summary>
  Dim 高さ_1行 As Single = 0.16850382!
  ''' <summary>
  ''' Count of pages that 行の作成 has already closed with a page break.
  ''' </summary>
  Dim MaxPage As Integer = 1

  ''' <summary>
  ''' One-shot flags, so the two header events act only on the first page.
  ''' </summary>
  Private mIsFirst_Detail As Boolean = True
  Private mIsFirst_Format As Boolean = True

  Public Sub New( _
      Optional ByVal c計画書1 As cデータ_計画書_計画書1 = Nothing, _
      Optional ByVal c照会内容 As cデータ_照会内容 = Nothing, _
      Optional ByVal Is署名捺印欄計画書1のみ As Boolean = False)
    MyBase.New()

    ' この呼び出しは、Windows フォーム デザイナで必要です。
    InitializeComponent()


    txtH_タイトル.Text = "サービス担当者に対する照会（依頼）内容"

    ' The date line prints if the setting allows a blank date or a date is set. With no date it
    ' prints an empty template to fill in by hand.
    If PropRes.印刷設定_居宅サービス計画_枠外作成年月日_未入力でも印刷 OrElse Not mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
      If mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
        txtH_作成年月日.Text = "作成年月日　　　　年　　月　　日"
      Else
        txtH_作成年月日.Text = "作成年月日　" & fc.d日付関係.和暦YMD(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, False)
      End If
    Else
      txtH_作成年月日.Visible = False
    End If

    With c照会内容 ' 変更できないように
      Dim 利用者名 As String = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(.FK_利用者).simei, 0)
      ' A name over 8 characters goes on two lines in a smaller font. The split is at the first
      ' space, which stays on line one because InStr is 1-based, or after character 8. Example: a
      ' 10-character name with no space prints 8 characters, then 2.
      If Len(利用者名) > 8 Then
        Dim 区切り文字位置 As Integer = 0
        If InStr(利用者名, " ") > 0 Then
          区切り文字位置 = InStr(利用者名, " ")
        Else
          区切り文字位置 = 8
        End If
        txt利用者.Font = New Font("ＭＳ ゴシック", 8)
        txt利用者.Text = Mid(利用者名, 1, 区切り文字位置) & vbCrLf _
                    & Mid(利用者名, 区切り文字位置 + 1)
        txt利用者.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
      Else
        txt利用者.Font = New Font("ＭＳ ゴシック", 11)
        txt利用者.Text = 利用者名
        txt利用者.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
      End If


      ' If no valid staff member has the plan author's code, lbl作成者 keeps its designer text.
      For Each syokuin As cデータ_ログイン In mCashManager.mSyokuinJoho
        If syokuin IsNot Nothing AndAlso syokuin.IsYuko Then

          If c計画書1.計画作成者コード = syokuin.SyokuinCode Then
            lbl作成者.Text = syokuin.Sei & "  " & syokuin.Mei
            Exit For
          End If
        End If
      Next

      If Not (mAdo.isNullDate(.計画書4開催日)) Then
        lbl開催日.Text = fc.d日付関係.和暦YMD(.計画書4開催日, False)
      End If
      If .計画書4回数 > 0 Then
        lbl開催回数.Text = .計画書4回数 & " 回目"
      End If

      ' Element 0 of the wrapped result is skipped, so only the elements after it are printed and
      ' counted.
      Dim tmpStr As String() = MakeSentence(.理由, 45, vbCrLf, False)
      txt理由.Text = String.Join(vbCrLf, tmpStr, 1, tmpStr.Length - 1)
      'makesentenceを使うとvbcrlfが追加されてしまう

      mTxt理由行数 = tmpStr.Length - 1
    End With


    '---------------------------------------------------------    
    With c照会内容


      Dim gyoList0 As New List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
      Dim gyoList As New List(Of m印刷処理.c複数行)
      Dim rowData As New m印刷処理.c複数行
      Dim 全行数 As Integer = 0
      For Each 詳細行 As cデータ_照会内容_詳細 In .詳細行データ
        gyoList = New List(Of m印刷処理.c複数行)
        ' Only slots 0 to 5 are filled. The unused slots stay 0 and cannot raise the maximum.
        Dim max行数(7) As Integer
        Dim maxMax行数 As Integer = 0

        全行数 = 0

        rowData = New m印刷処理.c複数行
        rowData.本文 = m印刷処理.MakeSentence(詳細行.照会先, 10, vbCrLf, False)
        max行数(0) = rowData.本文.Length
        gyoList.Add(rowData)

        rowData = New m印刷処理.c複数行
        rowData.本文 = m印刷処理.MakeSentence(詳細行.照会年月日ver3, 8, vbCrLf, False)
        max行数(1) = rowData.本文.Length
        gyoList.Add(rowData)

        rowData = New m印刷処理.c複数行
        rowData.本文 = m印刷処理.MakeSentence(詳細行.照会内容, 17, vbCrLf, False)
        max行数(2) = rowData.本文.Length
        gyoList.Add(rowData)

        rowData = New m印刷処理.c複数行
        rowData.本文 = m印刷処理.MakeSentence(詳細行.回答者氏名, 8, vbCrLf, False)
        max行数(3) = rowData.本文.Length
        gyoList.Add(rowData)

        rowData = New m印刷処理.c複数行
        rowData.本文 = m印刷処理.MakeSentence(詳細行.回答年月日ver3, 8, vbCrLf, False)
        max行数(4) = rowData.本文.Length
        gyoList.Add(rowData)


        rowData = New m印刷処理.c複数行
        rowData.本文 = m印刷処理.MakeSentence(詳細行.回答内容, 19, vbCrLf, False)
        max行数(5) = rowData.本文.Length
        gyoList.Add(rowData)

        ' Every column in the row is padded to the tallest column. 行数 counts printed lines
        ' (maximum minus 1), and ReDim Preserve adds Nothing entries to the shorter columns.
        ' Example: if 照会内容 wraps to 4 elements and the rest to 2, every array gets length 4 and 行数
        ' becomes 3.
        For Each 行数 As Integer In max行数
          If 行数 > maxMax行数 Then
            maxMax行数 = 行数
          End If
        Next
        For Each r As m印刷処理.c複数行 In gyoList
          r.行数 = maxMax行数 - 1
        Next
        For Each r As m印刷処理.c複数行 In gyoList
          ReDim Preserve r.見出し(maxMax行数 - 1)
          ReDim Preserve r.本文(maxMax行数 - 1)
        Next


        gyoList0.Add(gyoList)
      Next


      ' Up to 3 reason lines fit the standard header, and each extra line takes one table row from
      ' page one. Example: 6 lines gives 30 + 3 - 6 = 27. Past 33 lines the capacity is clamped to
      ' 0 and the reason count is capped at 33, which bounds the header height.
      Dim pagenowGyo As Integer = ページ行数
      If mTxt理由行数 > 3 Then
        pagenowGyo = ページ行数 + 3 - mTxt理由行数
      End If
      If pagenowGyo < 0 Then
        mTxt理由行数 = ページ行数 + 3
        pagenowGyo = 0
      End If

      Dim PageList0 As List(Of System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))) = ChangePageList_項目中の改ページ無効(gyoList0, pagenowGyo, ページ行数)

      ' When the signature footer prints, the last page must fit in 26 rows. If it holds more,
      ' only that page is split again with 26 rows per page. Otherwise the footer collapses to
      ' zero height.
      If Not Is署名捺印欄計画書1のみ AndAlso PropIni.計画書_居宅_署名欄 <> 3 Then
        Dim Page3行数 As Integer = 0
        ' A last page always exists, because the pagination always returns at least one page.
        For Each OneLine As List(Of m印刷処理.c複数行) In PageList0(PageList0.Count - 1)
          Page3行数 = Page3行数 + OneLine(0).行数
        Next
        ' Only the last page is re-split. All its resulting pages are kept.
        If Page3行数 > 最終ページ行数 Then
          Dim tmpPageList0 As List(Of List(Of List(Of m印刷処理.c複数行))) = ChangePageList_項目中の改ページ無効(PageList0(PageList0.Count - 1), 最終ページ行数, 最終ページ行数)
          PageList0.RemoveAt(PageList0.Count - 1)
          PageList0.AddRange(tmpPageList0)
        End If
      Else
        GroupFooter1.Height = 0F
      End If


      ' Cells are collected first and then added to Detail. Detail is as tall as all rows plus
      ' 0.01, and the page breaks that 行の作成 inserts divide it into pages.
      Dim DetailHeight As SizeF = 行の作成(PageList0, コントロールリスト_Detail)

      Detail.Height = DetailHeight.Height + 0.01F
      For Each obj As DataDynamics.ActiveReports.ARControl In コントロールリスト_Detail
        Detail.Controls.Add(obj)
      Next
      Detail.CanGrow = True

    End With
    '---------------------------------------------------------    


    With c照会内容
      Txtフッタ左.Text = "居宅介護支援事業者："

      ' The footer takes the name of the first cached office that has the plan's office number and
      ' handles home care support.
      For Each oJigyosyo As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
        If oJigyosyo IsNot Nothing AndAlso oJigyosyo.PK_サービス事業者 <> "" AndAlso oJigyosyo.GetTantoService(EnumJigyoKbn.支援事業所_居宅介護支援) Then
          If c計画書1.支援事業所_番号 = oJigyosyo.事業所番号 Then

            Txtフッタ左.Text &= oJigyosyo.GetKobetuMeisyo(EnumJigyoKbn.支援事業所_居宅介護支援)

            Txtフッタ左.Visible = True


            Exit For
          End If
        End If
      Next
    End With

    Dim fukugou As Boolean = False

    ' fukugou is true only for 常に兼用 and 常に別々, and it controls the delivery-date fields below. The
    ' consent subreport is attached for both 兼用 modes. When Is署名捺印欄計画書1のみ is set, no case runs and
    ' fukugou stays False.
    If Not Is署名捺印欄計画書1のみ Then
      Select Case PropIni.計画書_居宅_署名欄
        Case EnumPropIni_計画書_署名欄.常に兼用
          Dim d As New rpt_s居宅サービス居閏_同意欄_同意(PropRes.Dlg計画書_利用者同意欄の文章)
          sr_同意欄.Report = d
          sr_同意欄.Visible = True
          fukugou = True
        Case EnumPropIni_計画書_署名欄.常に別々
          fukugou = True
          sr_同意欄.Visible = False
        Case EnumPropIni_計画書_署名欄.希望者のみ兼用

          Dim d As New rpt_s居宅サービス居閏_同意欄_同意(PropRes.Dlg計画書_利用者同意欄の文章)
          sr_同意欄.Report = d
          sr_同意欄.Visible = True

        Case EnumPropIni_計画書_署名欄.希望者のみ別々
          sr_同意欄.Visible = False

      End Select
    End If

    For Each ctl As DataDynamics.ActiveReports.ARControl In {txt交付_交付日Ｔ1, _
                                                                txt交付_交付日Ｔ2, _
                                                                txt交付_交付日Ｔ3, _
                                                                txt交付_交付日Ｔ4, _
                                                                s_交付_交付日Ｔ1, _
                                                                s_交付_交付日Ｔ2, _
                                                                s_交付_交付日Ｔ3, _
                                                                s_交付_交付日Ｔ4 _
                                                                }
      ctl.Visible = fukugou

    Next

  End Sub

  ''' <summary>
  ''' Splits detail rows into pages without breaking a row that fits on one page. Each row is a list
  ''' of columns with equal lengths, and its line count is 本文.Length - 1. 現在ページ行数 is the capacity of
  ''' the current page, and 現在交付書Ver2行数計 is the number of lines already on it. An empty input
  ''' returns one empty page.
  ''' </summary>
  Public Function ChangePageList_項目中の改ページ無効(ByVal GyoList As System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行)), ByVal 先頭ページ行数 As Integer, ByVal ページ行数 As Integer) As List(Of System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行)))
    Dim リターン As New List(Of System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行)))
    リターン.Add(New List(Of List(Of m印刷処理.c複数行)))

    Dim 現在交付書Ver2行数計 As Integer = 0
    Dim ページ数 As Integer = 0
    Dim 現在ページ行数 As Integer = 先頭ページ行数

    For Each gyo As List(Of m印刷処理.c複数行) In GyoList

      Dim gyo行数 As Integer = gyo(0).本文.Length - 1

      ' A row taller than the page capacity is cut into chunks. Each chunk after the first starts
      ' a new page, and so does the first chunk when the current page already has lines.
      If gyo行数 > 現在ページ行数 Then
        '一行の印刷行数が次ページの残り行数より多い場合

        Dim 内の何行目を印刷中 As Integer = 0
        Do While 内の何行目を印刷中 < gyo(0).行数


          If 現在交付書Ver2行数計 > 0 Then
            'ただし、交付書Ver2の次ページ目以降はすぐに次の印字になってしまう。
            '次ページであっても改ページの必要はないため
            リターン.Add(New List(Of List(Of m印刷処理.c複数行)))
            ページ数 += 1
          End If

          Dim tmp印刷行 As New List(Of m印刷処理.c複数行)

          ' The chunk size is the smaller of the page capacity and the lines still left in the
          ' row.
          Dim 次ページ印刷行数 As Integer
          次ページ印刷行数 = 現在ページ行数
          If gyo(0).行数 - 内の何行目を印刷中 < 次ページ印刷行数 Then
            次ページ印刷行数 = gyo(0).行数 - 内の何行目を印刷中
          End If

          For i As Integer = 0 To gyo.Count - 1
            Dim tmpRow As New m印刷処理.c複数行
            ' Copies chunk + 1 elements starting at the offset. Element 0 of each chunk is a slot
            ' that テキスト生成 does not print, so exactly "chunk" lines appear. Example: a 40-line row
            ' with capacity 30 puts indices 0 to 30 on one page and 30 to 40 (10 lines) on the
            ' next, leaving the line count at 10.
            For j As Integer = 0 To 次ページ印刷行数

              With tmpRow
                ReDim Preserve .見出し(j)
                ReDim Preserve .本文(j)
                .見出し(j) = gyo(i).見出し(j + 内の何行目を印刷中)
                .本文(j) = gyo(i).本文(j + 内の何行目を印刷中)


                .強調表示 = gyo(i).強調表示
                .データ通しNo = gyo(i).データ通しNo
              End With
            Next
            tmp印刷行.Add(tmpRow)
          Next

          内の何行目を印刷中 += 次ページ印刷行数
          現在ページ行数 = ページ行数
          リターン(ページ数).Add(tmp印刷行)

          現在交付書Ver2行数計 = 次ページ印刷行数

        Loop

      Else '残りの行数に印刷可能
        ' A row that fits a page but not the space left moves whole to a new page.
        If 現在交付書Ver2行数計 + gyo行数 > 現在ページ行数 Then
          'ただし、交付書Ver2では半荘目であっても、全部入らない時は改ページ
          'もし、半荘目ではないならば、一行印刷していて次のページは数行しか無い行があり
          '先頭が空白の行ができてしまう。
          リターン.Add(New List(Of List(Of m印刷処理.c複数行)))
          現在ページ行数 = ページ行数
          ページ数 += 1
          現在交付書Ver2行数計 = 0

          現在交付書Ver2行数計 = 現在交付書Ver2行数計 + gyo行数
          リターン(ページ数).Add(gyo)
        Else

          現在交付書Ver2行数計 = 現在交付書Ver2行数計 + gyo行数
          リターン(ページ数).Add(gyo)

        End If
      End If
    Next

    Return リターン

  End Function

  ''' <summary>
  ''' Lays out cells left to right at the column header widths. Each row is 高さ_1行 × its line count
  ''' tall. Returns the right edge of the last row and the total height.
  ''' </summary>
  Public Overridable Function 行の作成(ByVal PageList As System.Collections.Generic.List(Of System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))), ByRef コントロールリスト As System.Collections.Generic.List(Of DataDynamics.ActiveReports.ARControl)) As System.Drawing.SizeF
    Dim 今の高さ As Single = 0.0!

    Dim 今の位置 As Single = txt照会依頼先H.Left
    Dim ページ数 As Integer = 0

    For Each 交付書1ページ As List(Of List(Of m印刷処理.c複数行)) In PageList
      For Each Rows As List(Of m印刷処理.c複数行) In 交付書1ページ
        '印字開始位置再設定
        今の位置 = txt照会依頼先H.Left

        ' All columns share one length, so column 0 sets the row height.
        Dim max行数 As Integer = Rows(0).本文.Length - 1

        '1行最大の高さをセット

        Dim 印刷高さ As Single = 高さ_1行 * max行数

        コントロールリスト.Add(テキスト生成(Rows(0).本文, 今の位置, 今の高さ, txt照会依頼先H.Width, 印刷高さ))
        コントロールリスト.Add(罫線生成(今の位置, 今の高さ, txt照会依頼先H.Width, 印刷高さ))
        今の位置 += txt照会依頼先H.Width

        コントロールリスト.Add(テキスト生成(Rows(1).本文, 今の位置, 今の高さ, txt照会依頼年月日H.Width, 印刷高さ))
        コントロールリスト.Add(罫線生成(今の位置, 今の高さ, txt照会依頼年月日H.Width, 印刷高さ))
        今の位置 += txt照会依頼年月日H.Width

        コントロールリスト.Add(テキスト生成(Rows(2).本文, 今の位置, 今の高さ, txt照会依頼内容H.Width, 印刷高さ))
        コントロールリスト.Add(罫線生成(今の位置, 今の高さ, txt照会依頼内容H.Width, 印刷高さ))
        今の位置 += txt照会依頼内容H.Width

        コントロールリスト.Add(テキスト生成(Rows(3).本文, 今の位置, 今の高さ, txt回答者氏名H.Width, 印刷高さ))
        コントロールリスト.Add(罫線生成(今の位置, 今の高さ, txt回答者氏名H.Width, 印刷高さ))
        今の位置 += txt回答者氏名H.Width

        コントロールリスト.Add(テキスト生成(Rows(4).本文, 今の位置, 今の高さ, txt回答年月日H.Width, 印刷高さ))
        コントロールリスト.Add(罫線生成(今の位置, 今の高さ, txt回答年月日H.Width, 印刷高さ))
        今の位置 += txt回答年月日H.Width

        コントロールリスト.Add(テキスト生成(Rows(5).本文, 今の位置, 今の高さ, txt回答内容H.Width, 印刷高さ))
        コントロールリスト.Add(罫線生成(今の位置, 今の高さ, txt回答内容H.Width, 印刷高さ))
        今の位置 += txt回答内容H.Width

        '高さ計算
        今の高さ += 印刷高さ

      Next

      ' MaxPage starts at 1, so with 3 pages a break follows the first and second pages but not
      ' the last. Breaks go straight into Detail, not into the returned list.
      If PageList.Count > MaxPage Then
        Dim PB As New DataDynamics.ActiveReports.PageBreak
        今の高さ += 0.01F
        PB.Top = 今の高さ
        Me.Detail.Controls.Add(PB)
        MaxPage += 1
      End If


    Next

    Dim リターン As New SizeF(今の位置, 今の高さ)

    Return リターン
  End Function

  ''' <summary>
  ''' Builds a fixed-size, non-wrapping cell. Element 0 is ignored. If 本文 has one element or none,
  ''' Text is never set. The carriage-return strip applies only to the first printed line.
  ''' </summary>
  Public Overridable Function テキスト生成(ByVal 本文() As String, ByVal 印字開始位置_左 As Single, ByVal 印字開始位置_上 As Single, ByVal 幅 As Single, ByVal 行の高さ As Single) As DataDynamics.ActiveReports.TextBox
    Dim リターン As New DataDynamics.ActiveReports.TextBox

    リターン.Left = 印字開始位置_左
    リターン.Top = 印字開始位置_上
    リターン.Width = 幅
    リターン.Height = 行の高さ

    リターン.CanGrow = False
    '表示コントロールを大きくするほど 印刷に時間がかかるのは CanGrow = True の場合のみ

    リターン.WordWrap = False

    リターン.Font = New Font("ＭＳ ゴシック", 10)
    リターン.Width = 幅
    リターン.Height = 行の高さ


    リターン.Alignment = DataDynamics.ActiveReports.TextAlignment.Left
    リターン.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Top

    リターン.LineSpacing = 2

    リターン.CharacterSpacing = 0
    リターン.Padding = New DataDynamics.ActiveReports.PaddingEx(1) '余白空け 

    If 本文.Length > 1 Then
      リターン.Text = String.Concat(本文(1), "").Replace(vbCr, "")
    End If
    For IDX As Integer = 2 To 本文.Length - 1
      リターン.Text &= vbNewLine & 本文(IDX)
    Next
    Return リターン
  End Function
  ''' <summary>
  ''' The rectangle covers the same bounds as its text box and forms that cell's border.
  ''' </summary>
  Private Function 罫線生成(ByVal 印字開始位置_左 As Single, ByVal 印字開始位置_上 As Single, ByVal 幅 As Single, ByVal 行の高さ As Single) As DataDynamics.ActiveReports.Shape
    Dim リターン As New DataDynamics.ActiveReports.Shape
    リターン.Left = 印字開始位置_左
    リターン.Top = 印字開始位置_上
    リターン.Width = 幅
    リターン.Height = 行の高さ
    リターン.LineWeight = 0
    リターン.LineStyle = DataDynamics.ActiveReports.LineStyle.Solid
    Return リターン
  End Function

  ''' <summary>
  ''' The reason block shows only in the first page's header. The flag is cleared after the first
  ''' page.
  ''' </summary>
  Private Sub PageHeader_BeforePrint(sender As Object, e As System.EventArgs) Handles PageHeader.BeforePrint
    Dim value As Boolean = mIsFirst_Detail
    txt理由Ｔ.Visible = value
    txt理由.Visible = value
    s_理由T.Visible = value
    s_理由.Visible = value
    mIsFirst_Detail = False
  End Sub

  ''' <summary>
  ''' On the first format only, a reason block over three lines is made tall enough for its lines.
  ''' The column headers move below it and the header height follows, which matches the reduced
  ''' first-page capacity.
  ''' </summary>
  Private Sub PageHeader_Format(sender As Object, e As System.EventArgs) Handles PageHeader.Format
    If mIsFirst_Format Then
      If mTxt理由行数 > 3 Then
        txt理由.Height = 高さ_1行 * mTxt理由行数
        txt理由Ｔ.Height = txt理由.Height
        txt理由Ｔ.Height = txt理由.Height
        s_理由T.Height = txt理由.Height
        s_理由.Height = txt理由.Height

        For Each ctrl As DataDynamics.ActiveReports.ARControl In {txt照会依頼先H, txt照会依頼年月日H, txt照会依頼内容H, txt回答者氏名H, txt回答年月日H, txt回答内容H _
                                                                  , S_H照会依頼先, S_H照会依頼年月日, S_H照会依頼内容, S_H照会依頼回答者氏名, S_H回答年月日, S_H回答内容}
          ctrl.Top = txt理由.Top + txt理由.Height
        Next
        PageHeader.Height = S_H照会依頼先.Top + S_H照会依頼先.Height
      End If

    End If


    mIsFirst_Format = False

  End Sub
End Class
