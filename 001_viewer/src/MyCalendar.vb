' Builds a month calendar as a 6-by-7 grid of toggle-style MyButton day cells inside Panel1, with
' previous and next month and year buttons and an optional close button. The constructor clones
' the designer cell MyButton1 into 42 cells, named with one shared prefix and numbered row by row.
' makeDayInf then fills each cell's day number, colours and enabled state from the displayed date,
' and later passes find the cells again by that prefix and number. Each panel paint draws the
' frame, the year-month header and the weekday labels and computes the cell width, and only then
' calls repositioning, which lays out the cells and buttons from that width. Cell clicks and paint
' hooks are turned back into full dates by セルの日付 and re-raised as this control's own events.
Option Strict Off
Option Explicit On 

Public Class MyCalendar

    ''' <summary>
    ''' Re-raised from a day cell before it paints. IsNoDisp and g3dList are passed ByRef all the
    ''' way through, so a subscriber's changes reach the cell that raised the hook.
    ''' </summary>
    Public Event MyPainting(ByVal sender As MyButton, ByVal g As Drawing.Graphics, ByVal status As MyButton.ボタン_表示状態 _
                       , ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)
    ''' <summary>
    ''' Raised after a day cell paints, with the cell's date rebuilt from its first drawn text item.
    ''' It is not raised when the cell gives no items.
    ''' </summary>
    Public Event MyPainted(ByVal sender As MyButton, ByVal g As Drawing.Graphics, ByVal status As MyButton.ボタン_表示状態, ByVal dayValue As Date)
    ''' <summary>
    ''' Carries the full date of the clicked cell, including cells showing days of the neighbouring
    ''' months.
    ''' </summary>
    Public Event MyClick(ByVal sender As MyButton, ByVal clickDate As Date)
    ''' <summary>
    ''' Raised only from CloseButton.
    ''' </summary>
    Public Event MyClose(ByVal sender As MyButton)

    ''' <summary>
    ''' Prefix of the day-cell names; cells are this plus 1 to 42. makeDayInf, repositioning and
    ''' セルの日付 all parse the number after it, so any MyButton on the panel whose name starts with it
    ''' is handled as a cell.
    ''' </summary>
    Private mPicDateName As String = "MyButton"

    ''' <summary>
    ''' When True, makeDayInf disables cells outside the displayed month and the four navigation
    ''' buttons are hidden.
    ''' </summary>
    Private mIsFixMonth As Boolean = True
    '当月固定  True

    Private mHeaderFaceColor As System.Drawing.Color = Drawing.Color.LightSteelBlue
    ''' <summary>
    ''' The header colours are used by paintBase for the title band and by drawYearMonthButton,
    ''' which swaps the bright and dark shadows for the pressed state.
    ''' </summary>
    Private mHeaderBrightShadowColor As Color = Drawing.Color.White
    Private mHeaderDarkShadowColor As Color = Drawing.Color.SteelBlue

    Private mIsCloseButton As Boolean = False

    ''' <summary>
    ''' Only the year and month of this date drive the grid and セルの日付. It is always read through
    ''' _Myデフォルト日付.
    ''' </summary>
    Private mDefaultDate As Date = Date.Today

    ''' <summary>
    ''' Font for the day numbers. The constructor creates one if it is still Nothing, and makeDayInf
    ''' pushes it into every cell.
    ''' </summary>
    Private mTextFont As System.Drawing.Font


    ''' <summary>
    ''' The setter re-runs the layout because repositioning moves NextMonth and NextYear left to
    ''' make room for the close button. The invalidate repaints the header, whose title is offset
    ''' while the button is shown.
    ''' </summary>
    Public Property _MyIsクローズボタン() As Boolean
        Get
            Return mIsCloseButton
        End Get
        Set(ByVal value As Boolean)
            mIsCloseButton = value
            CloseButton.Visible = value
            repositioning()
            Panel1.Invalidate()
        End Set
    End Property
    Public Property _MyIs月固定() As Boolean
        Get
            Return mIsFixMonth
        End Get
        Set(ByVal value As Boolean)
            ' Shows or hides the navigation buttons and rebuilds the cells, so the enabling of
            ' neighbouring-month cells follows at once.
            mIsFixMonth = value
            PrevMonth.Visible = Not value
            NextMonth.Visible = Not value
            PrevYear.Visible = Not value
            NextYear.Visible = Not value
            makeDayInf()
        End Set
    End Property
    ''' <summary>
    ''' A date judged null by mAdo.isNullDate falls back to fc.d日付関係.当日(). The invalidate redraws
    ''' the header text and makeDayInf refills the cells; the month and year buttons change the
    ''' month only through this setter.
    ''' </summary>
    Public Property _Myデフォルト日付() As Date
        Get
            Return mDefaultDate
        End Get
        Set(ByVal value As Date)
            If mAdo.isNullDate(value) Then
                value = fc.d日付関係.当日()
            End If
            mDefaultDate = value
            Panel1.Invalidate()
            makeDayInf()
        End Set
    End Property
    ''' <summary>
    ''' Assigning a font refills all cells at once so the new font shows without waiting for another
    ''' change.
    ''' </summary>
    Public Property _My文字フォント() As Drawing.Font
        Get
            Return mTextFont
        End Get
        Set(ByVal value As System.Drawing.Font)
            mTextFont = value
            makeDayInf()
        End Set
    End Property

#Region "  ボタン_Color  "
    ''' <summary>
    ''' Per-state colours for the cells. setDayColor copies them into each cell during construction;
    ''' afterwards makeDayInf re-reads only the normal text and face colours and today's face
    ''' colour.
    ''' </summary>
    Private mTodayTextColor As Drawing.Color = Drawing.Color.White
    Private mTodayFaceColor As Drawing.Color = Drawing.Color.MistyRose
    Private mTodayBrightShadowColor As Drawing.Color
    Private mTodayDarkShadowColor As Drawing.Color

    Private mTextColor As Drawing.Color = Drawing.Color.Black
    Private mFaceColor As Drawing.Color = Drawing.Color.White
    Private mBrightShadowColor As Drawing.Color = Color.White
    Private mDarkShadowColor As Drawing.Color = Color.White

    Private mSelectedTextColor As Drawing.Color = Drawing.Color.White
    Private mSelectedFaceColor As Drawing.Color = Drawing.Color.FromArgb(255, 166, 166, 166)
    Private mSelectedBrightShadowColor As Color = Drawing.Color.FromArgb(255, 96, 96, 96)
    Private mSelectedDarkShadowColor As Color = Drawing.Color.FromArgb(255, 136, 136, 136)

    Private mFocusTextColor As Drawing.Color = Drawing.Color.Black
    Private mFocusFaceColor As Drawing.Color = Drawing.Color.FromArgb(255, 220, 220, 220)
    Private mFocusBrightShadowColor As Drawing.Color = Color.White
    Private mFocusDarkShadowColor As Drawing.Color = Drawing.Color.FromArgb(255, 134, 134, 134)

    Private mDisableTextColor As Drawing.Color = Drawing.Color.FromArgb(255, 192, 192, 192)
    Private mDisableFaceColor As Drawing.Color = Color.White
    Private mDisableBrightShadowColor As Drawing.Color = Color.White
    Private mDisableDarkShadowColor As Drawing.Color = Color.White

#Region "  ▼当日_Color  "
    ''' <summary>
    ''' The colour setters here and in the following regions only store the value and repaint
    ''' nothing.
    ''' </summary>
    Public Property _My当日_文字色() As Drawing.Color
        Get
            Return mTodayTextColor
        End Get
        Set(ByVal value As Drawing.Color)
            mTodayTextColor = value
        End Set
    End Property
    Public Property _My当日_表面色() As System.Drawing.Color
        Get
            Return mTodayFaceColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mTodayFaceColor = value
        End Set
    End Property
    Public Property _My当日_左上枠色() As System.Drawing.Color
        Get
            Return mTodayBrightShadowColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mTodayBrightShadowColor = value
        End Set
    End Property
    Public Property _My当日_右下枠色() As System.Drawing.Color
        Get
            Return mTodayDarkShadowColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mTodayDarkShadowColor = value
        End Set
    End Property
#End Region

#Region "  ▼通常_Color  "
    ''' <summary>
    ''' The normal text colour applies to Monday-to-Friday cells that are not holidays; makeDayInf
    ''' gives Sunday cells red and Saturday cells blue.
    ''' </summary>
    Public Property _My通常_文字色() As Drawing.Color
        Get
            Return mTextColor
        End Get
        Set(ByVal value As Drawing.Color)
            mTextColor = value
        End Set
    End Property
    Public Property _My通常_表面色() As System.Drawing.Color
        Get
            Return mFaceColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mFaceColor = value
        End Set
    End Property
    Public Property _My通常_左上枠色() As System.Drawing.Color
        Get
            Return mBrightShadowColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mBrightShadowColor = value
        End Set
    End Property
    Public Property _My通常_右下枠色() As System.Drawing.Color
        Get
            Return mDarkShadowColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mDarkShadowColor = value
        End Set
    End Property
#End Region

#Region "  ▼選択中_Color  "
    Public Property _My選択中_文字色() As Drawing.Color
        Get
            Return mSelectedTextColor
        End Get
        Set(ByVal value As Drawing.Color)
            mSelectedTextColor = value
        End Set
    End Property
    Public Property _My選択中_表面色() As System.Drawing.Color
        Get
            Return mSelectedFaceColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mSelectedFaceColor = value
        End Set
    End Property
    Public Property _My選択中_左上枠色() As System.Drawing.Color
        Get
            Return mSelectedBrightShadowColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mSelectedBrightShadowColor = value
        End Set
    End Property
    Public Property _My選択中_右下枠色() As System.Drawing.Color
        Get
            Return mSelectedDarkShadowColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mSelectedDarkShadowColor = value
        End Set
    End Property
#End Region

#Region "  ▼フォーカス_Color  "
    Public Property _Myフォーカス_文字色() As Drawing.Color
        Get
            Return mFocusTextColor
        End Get
        Set(ByVal value As Drawing.Color)
            mFocusTextColor = value
        End Set
    End Property
    Public Property _Myフォーカス_表面色() As System.Drawing.Color
        Get
            Return mFocusFaceColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mFocusFaceColor = value
        End Set
    End Property
    Public Property _Myフォーカス_左上枠色() As System.Drawing.Color
        Get
            Return mFocusBrightShadowColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mFocusBrightShadowColor = value
        End Set
    End Property
    Public Property _Myフォーカス_右下枠色() As System.Drawing.Color
        Get
            Return mFocusDarkShadowColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mFocusDarkShadowColor = value
        End Set
    End Property
#End Region

#Region "  ▼無効_Color  "
    Public Property _My無効_文字色() As Drawing.Color
        Get
            Return mDisableTextColor
        End Get
        Set(ByVal value As Drawing.Color)
            mDisableTextColor = value
        End Set
    End Property
    Public Property _My無効_表面色() As System.Drawing.Color
        Get
            Return mDisableFaceColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mDisableFaceColor = value
        End Set
    End Property
    Public Property _My無効_左上枠色() As System.Drawing.Color
        Get
            Return mDisableBrightShadowColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mDisableBrightShadowColor = value
        End Set
    End Property
    Public Property _My無効_右下枠色() As System.Drawing.Color
        Get
            Return mDisableDarkShadowColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mDisableDarkShadowColor = value
        End Set
    End Property
#End Region

#End Region
    ''' <summary>
    ''' Top of the first cell row. The header band and weekday labels are drawn above it, and the
    ''' cell height formulas subtract it.
    ''' </summary>
    Private mTopPicDate As Integer = 40
    ''' <summary>
    ''' Cell width and left edge, computed by paintBase on every paint and read by repositioning.
    ''' Both stay 0 until the first paint.
    ''' </summary>
    Private mWidthPicDate As Integer = 0
    Private mLeftPicDate As Integer = 0
    ''' <summary>
    ''' Inset of the inner frame from the panel edge; it is used in every size and position formula.
    ''' </summary>
    Private mFrameSize As Integer = 4
    Public Sub New()

        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Only an empty face colour is replaced, and both shadows then take the face colour so the
        ' cell looks flat.
        If mFaceColor.Equals(Color.Empty) Then
            mFaceColor = Color.White
            mBrightShadowColor = mFaceColor
            mDarkShadowColor = mFaceColor

        End If
        If mDisableFaceColor.Equals(Color.Empty) Then
            mDisableFaceColor = Color.White
            mDisableBrightShadowColor = mDisableFaceColor
            mDisableDarkShadowColor = mDisableFaceColor

        End If


        If mTextFont Is Nothing Then
            mTextFont = fc.gグラフィック関係.drawフォント作成("Times New Roman", 10, True)
        End If

        ' MyButton1 is the template whose size every clone copies. Width is (Panel1.Width - 10) /
        ' 7 rounded, so 200 wide gives 27; height is (Panel1.Height - 50) / 6, so 170 high gives
        ' 20.
        Dim PicStd As MyButton = MyButton1
        With PicStd
            .Top = mTopPicDate
            .Width = CInt(System.Math.Round((Panel1.Width - (mFrameSize * 2 + 1 + 1)) / 7))
            .Left = mFrameSize + 1
            .Height = CInt(System.Math.Round((Panel1.Height - (mFrameSize * 2 + 1 + 1 + mTopPicDate)) / 6))
        End With

        Dim x, y, w, h As Integer
        Dim pic As MyButton
        y = 0

        ' Row i runs 1 to 6 and column j runs 0 to 6, Sunday first. Cell numbers (i-1)*7+j+1 run
        ' from 1 to 42, so number 1 stays MyButton1 and relies on its designer name being the
        ' prefix plus "1".
        For i As Integer = 1 To 6
            h = PicStd.Top
            If i > 1 Then h += PicStd.Height
            For j As Integer = 0 To 6


                If i = 1 And j = 0 Then
                    pic = MyButton1
                Else
                    '複製
                    pic = New MyButton
                    ' Clones get the same three handlers MyButton1 has through Handles, so every
                    ' cell's clicks and paint hooks reach the same methods.
                    AddHandler pic._MyPainted, AddressOf MyButton1_MyAfterPaint
                    AddHandler pic._MyPainting, AddressOf MyButton1_MyBeforePaint
                    AddHandler pic._MyClick, AddressOf MyButton1_MyClick
                    Panel1.Controls.Add(pic)

                    With pic
                        .Name = mPicDateName & CStr(((i - 1) * 7) + j + 1)
                        ._Myボタンタイプ = MyButton.ButtonType.トグル_ボタン動作
                        .Top = PicStd.Top + (i - 1) * PicStd.Height
                        .Width = PicStd.Width
                        .Height = PicStd.Height
                        ' y is always 0, so the left edge is the template's left plus j cell
                        ' widths.
                        .Left = PicStd.Left + ((j - y) * PicStd.Width)
                    End With
                End If

                ' This colours by column only; makeDayInf recolours each cell from its actual
                ' date.
                setDayColor(pic, j)


            Next j
        Next i
        ' Runs only after all 42 cells are on the panel, because it walks Panel1.Controls.
        makeDayInf()
        PicStd = Nothing


        ' Field initialisation does not run the _MyIs月固定 setter, so the initial visibility of the
        ' navigation buttons is applied here.
        PrevMonth.Visible = Not _MyIs月固定
        NextMonth.Visible = Not _MyIs月固定
        PrevYear.Visible = Not _MyIs月固定
        NextYear.Visible = Not _MyIs月固定
    End Sub

    ''' <summary>
    ''' Copies this control's colours into one cell and picks the text colour by column index, 0 for
    ''' Sunday and 6 for Saturday.
    ''' </summary>
    Private Sub setDayColor(ByVal btn As MyButton _
                           , ByVal weekday As Integer)
        '日曜=0,月曜=1,火曜=2,水曜=3,木曜=4,金曜=5,土曜=6
        If weekday = 0 Then
            btn._My通常_文字色 = Color.Red
        ElseIf weekday = 6 Then
            btn._My通常_文字色 = Color.Blue
        Else
            btn._My通常_文字色 = Color.Black
        End If
        btn._My通常_表面色 = _My通常_表面色
        btn._My通常_左上枠色 = _My通常_左上枠色
        btn._My通常_右下枠色 = _My通常_右下枠色

        '選択中
        btn._My選択中_文字色 = _My選択中_文字色
        btn._My選択中_表面色 = _My選択中_表面色
        btn._My選択中_左上枠色 = _My選択中_左上枠色
        btn._My選択中_右下枠色 = _My選択中_右下枠色

        btn._Myフォーカス_文字色 = _Myフォーカス_文字色
        btn._Myフォーカス_表面色 = _Myフォーカス_表面色
        btn._Myフォーカス_右下枠色 = _Myフォーカス_右下枠色
        btn._Myフォーカス_左上枠色 = _Myフォーカス_左上枠色

        btn._My無効_文字色 = _My無効_文字色
        btn._My無効_表面色 = _My無効_表面色
        btn._My無効_右下枠色 = _My無効_右下枠色
        btn._My無効_左上枠色 = _My無効_左上枠色

    End Sub
    ''' <summary>
    ''' st is minus the 1-based weekday of the first of the month, and cell idx gets
    ''' DateSerial(year, month, idx + st + 1). DateSerial rolls days below 1 or past the month end
    ''' into the neighbouring months. For a month starting on Wednesday (weekday 4), st is -4: cell
    ''' 4 gets day 1, and cell 1 gets day -2, the Sunday three days before the 1st. A month starting
    ''' on Sunday puts day 1 in cell 1.
    ''' </summary>
    Private Sub makeDayInf()
        Dim iYear As Integer = Year(_Myデフォルト日付)
        Dim iMonth As Integer = Month(_Myデフォルト日付)
        Dim st As Integer = 0 - (DatePart(DateInterval.Weekday, fc.d日付関係.月初(_Myデフォルト日付) _
                        , FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))

        Dim pic As MyButton
        Dim tmp As Object
        Dim rDate As Date
        Dim idx As Integer
        For Each tmp In Panel1.Controls
            pic = TryCast(tmp, MyButton)
            If pic Is Nothing Then
                '処理なし
            Else
                ' Skips panel buttons whose names lack the prefix, such as the navigation and
                ' close buttons.
                If Mid(pic.Name, 1, Len(mPicDateName)) = mPicDateName Then
                    idx = CInt(Val(Mid(pic.Name, Len(mPicDateName) + 1)))
                    rDate = DateSerial(iYear, iMonth, idx + st + 1)

                    pic._My文字列フォント = mTextFont
                    ' The cell text is only the day number; セルの日付 later rebuilds the month from
                    ' this number and the cell's position.
                    pic._My文字列 = CStr(DatePart(DateInterval.Day, rDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))

                    pic._My通常_文字色 = _My通常_文字色
                    If DatePart(DateInterval.Weekday, rDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) = 1 Then
                        pic._My通常_文字色 = Color.Red
                    ElseIf DatePart(DateInterval.Weekday, rDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) = 7 Then
                        pic._My通常_文字色 = Color.Blue
                    Else
                        ' Holidays are looked up only for Monday to Friday and only when
                        ' m預り金Cash.Holiday is set.
                        If m預り金Cash.Holiday Is Nothing Then
                        Else
                            If m預り金Cash.Holiday.IsHoliday(rDate) Then
                                pic._My通常_文字色 = Color.Red
                            End If
                        End If
                    End If
                    ' The focus text takes the weekday or holiday colour chosen above, before the
                    ' grey for other months is applied.
                    pic._Myフォーカス_文字色 = pic._My通常_文字色

                    pic._My通常_表面色 = _My通常_表面色

                    ' Enabled is reset on every refill, so cells disabled in fixed-month mode come
                    ' back when the mode or the month changes.
                    pic.Enabled = True
                    If iMonth <> Month(rDate) Then
                        pic._My通常_文字色 = Color.FromArgb(255, 200, 200, 200)
                        If Me._MyIs月固定 Then pic.Enabled = False
                    Else


                        ' Both values are midnight dates, so the today highlight appears only when
                        ' today falls in the displayed month.
                        If Date.Today.Equals(rDate) Then
                            pic._My通常_表面色 = _My当日_表面色
                        End If
                    End If

                    ' Clears any toggled selection left over from the previous fill.
                    pic._MyIs選択状態 = False

                    pic.Refresh()

                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Lays out the header buttons from the panel width, then the cells from paintBase's width. At
    ''' width 200 with no close button: PrevMonth is 20 wide at left 35, PrevYear is at 14,
    ''' NextMonth is at 200 - 25 - 28 = 147, and NextYear is at 168.
    ''' </summary>
    Private Sub repositioning()
        Dim w As Integer = CloseButton.Width
        Dim fW, jW, abW As Integer
        fW = 0
        jW = 0
        abW = 0

        With CloseButton
            .Top = 6
            .Height = 14
            .Left = (Panel1.Width) - .Width - mFrameSize * 2 + 1
            .Visible = mIsCloseButton
            If mIsCloseButton Then
                jW = 32

            Else
                w = 0
            End If
        End With

        abW = 10
        fW = 28 + w
        With PrevMonth

            .Top = 6

            ' Narrower panels get narrower buttons and smaller gaps: over 185 wide, 20 pixels with
            ' a 10-pixel gap; over 170, 14 and 6; otherwise 12 and 2.
            If Panel1.Width > 185 Then
                .Width = 20

            ElseIf Panel1.Width > 170 Then
                .Width = 14
                abW = 6
                fW = 24 - w + jW
            Else
                .Width = 12
                abW = 2
                fW = 28 - w + jW
            End If
            .Height = 14
            .Left = 1 + mFrameSize + .Width + abW
        End With

        With PrevYear
            .Top = PrevMonth.Top
            .Width = PrevMonth.Width
            .Height = PrevMonth.Height

            .Left = PrevMonth.Left - .Width - 1
        End With

        With NextMonth
            ' fW reserves room at the right end, and grows with the close button's width when that
            ' button is shown.
            .Left = (Panel1.Width) - (1 + mFrameSize + PrevMonth.Width) - fW

            .Top = PrevMonth.Top
            .Width = PrevMonth.Width
            .Height = PrevMonth.Height
        End With

        With NextYear
            .Top = PrevMonth.Top
            .Width = PrevMonth.Width
            .Height = PrevMonth.Height
            .Left = NextMonth.Left + .Width + 1
        End With


        Dim dX, dY, dW, dH As Integer
        ' Cell height uses the same formula as the constructor, so the cells keep filling the
        ' panel after a resize.
        dW = mWidthPicDate

        dH = CInt(System.Math.Round((Panel1.Height - (mFrameSize * 2 + 1 + 1 + mTopPicDate)) / 6))

        Dim tmp As Object
        Dim btn As MyButton
        Dim idx As Integer
        For Each tmp In Panel1.Controls
            btn = TryCast(tmp, MyButton)
            If btn Is Nothing Then
                '処理なし
            Else
                If Mid(btn.Name, 1, Len(mPicDateName)) = mPicDateName Then
                    idx = CInt(Val(Mid(btn.Name, Len(mPicDateName) + 1)))
                    ' Cell numbers count row by row from 1: cell 9 gives column (8 Mod 7) = 1 and
                    ' row (8 \ 7) = 1.
                    dX = mLeftPicDate + ((idx - 1) Mod 7) * dW
                    dY = MyButton1.Top + dH * ((idx - 1) \ 7)
                    With btn
                        .Left = dX
                        .Top = dY
                        .Width = dW
                        .Height = dH
                    End With
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Draws everything painted straight onto the panel: the outer and inner frames, the header
    ''' band with its title, a rule, and the weekday labels. It also stores the cell width and left
    ''' edge that repositioning reads.
    ''' </summary>
    Private Sub paintBase(ByVal g As Drawing.Graphics)

        Dim r As Rectangle = New Rectangle(0, 0, Panel1.Width, Panel1.Height)
        Dim wareki As String = fc.d日付関係.和暦YM(_Myデフォルト日付)

        Dim lBackColor As Color = Panel1.BackColor
        Dim pic_Data As xData.g3D_Data
        pic_Data.表面色 = lBackColor
        pic_Data.明影色 = Drawing.Color.White
        pic_Data.暗影色 = Color.FromArgb(255, 192, 192, 192)

        pic_Data.文字フォント = Nothing
        pic_Data.文字列 = ""
        fc.gグラフィック関係.draw3D矩形(g, 0, 0, r.Width - 1, r.Height - 1, pic_Data)
        ' Swapping the shadows makes the inner frame look inset, where the outer one looks raised.
        Dim tmp As Color = pic_Data.暗影色
        pic_Data.暗影色 = Color.FromArgb(255, 245, 245, 245)
        pic_Data.明影色 = tmp


        fc.gグラフィック関係.draw3D矩形(g, (-1) + mFrameSize, (-1) + mFrameSize _
                                    , r.Width - 1 - (mFrameSize), r.Height - 1 - (mFrameSize), pic_Data)

        pic_Data.文字色 = Color.Black
        pic_Data.表面色 = mHeaderFaceColor
        pic_Data.暗影色 = mHeaderDarkShadowColor
        pic_Data.明影色 = pic_Data.表面色
        pic_Data.文字列 = wareki
        pic_Data.文字表示位置 = en.表示位置.センタリング

        pic_Data.文字フォント = fc.gグラフィック関係.drawフォント作成("ＭＳ 明朝", 9, True)
        ' Shifts the centred title on X while the close button sits at the right of the header.
        If mIsCloseButton Then pic_Data.文字表示X座標 = -10

        Dim x As Integer = 1 + mFrameSize
        Dim y As Integer = 1 + mFrameSize
        ' The third and fourth coordinates are passed as the far corner, as in the weekday-label
        ' calls below, so the band spans from y 5 to 20.
        Dim w As Integer = 1 + (r.Width - ((0 + mFrameSize) * 2))

        Dim h As Integer = 15

        fc.gグラフィック関係.draw3Dボタン(g, x, y, w, y + h, pic_Data)

        y = mTopPicDate - 2
        x = x + 2
        w = w - 2
        fc.gグラフィック関係.draw直線(g, x, y, w, y, Drawing.Color.DarkKhaki, 1)

        ' Same width formula as the constructor, recomputed on each paint so resizes carry through
        ' to repositioning.
        mWidthPicDate = CInt(System.Math.Round((Panel1.Width - (mFrameSize * 2 + 1 + 1)) / 7))
        mLeftPicDate = mFrameSize + 1

        ' The labels run from y 24 to 36, between the header band and the rule at 38, just above
        ' the cells at 40.
        y = y - h + 1

        Dim midX As Integer = mLeftPicDate

        For i As Integer = 0 To 6
            If i = 0 Then
                pic_Data.文字色 = Color.Red

            ElseIf i = 6 Then
                pic_Data.文字色 = Color.Blue
            Else
                pic_Data.文字色 = Color.Black

            End If

            pic_Data.表面色 = Panel1.BackColor
            pic_Data.暗影色 = pic_Data.表面色
            pic_Data.明影色 = pic_Data.表面色
            pic_Data.文字列 = Mid("日月火水木金土", i + 1, 1)
            pic_Data.文字フォント = fc.gグラフィック関係.drawフォント作成("ＭＳ 明朝", 9, False)
            pic_Data.文字表示位置 = en.表示位置.センタリング
            pic_Data.文字表示X座標 = 0
            fc.gグラフィック関係.draw3Dボタン(g, midX, y, midX + mWidthPicDate - 1, y + 12 _
                                            , pic_Data)
            midX = midX + mWidthPicDate
        Next

    End Sub

#Region "  ▼PanelPaint  "
    ''' <summary>
    ''' repositioning must follow paintBase, which sets the cell width and left edge it uses.
    ''' </summary>
    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        paintBase(e.Graphics)
        repositioning()
    End Sub
#End Region

#Region "  ▼月移動ボタン  "
    ''' <summary>
    ''' Goes through the date setter, which refills the cells and repaints the header.
    ''' </summary>
    Private Sub NextMonth_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextMonth._MyClick
        Me._Myデフォルト日付 = fc.d日付関係.翌月または前月(_Myデフォルト日付, 1)
    End Sub
    Private Sub NextMonth_MyBeforePaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics _
                                        , ByVal Status As MyButton.ボタン_表示状態 _
                                        , ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles NextMonth._MyPainting
        ' Sets the ByRef flag, then paints the face and the arrow itself.
        IsNoDisp = True
        drawMonthButton(sender, g, Status)
    End Sub

    Private Sub PrevMonth_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrevMonth._MyClick
        Me._Myデフォルト日付 = fc.d日付関係.翌月または前月(_Myデフォルト日付, -1)
    End Sub
    Private Sub PrevMonth_MyBeforePaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics _
                                        , ByVal Status As MyButton.ボタン_表示状態 _
                                        , ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles PrevMonth._MyPainting
        IsNoDisp = True
        drawMonthButton(sender, g, Status)
    End Sub


    ''' <summary>
    ''' Chooses the face and shadow colours by state: shadows swapped when selected, flat when
    ''' normal, raised when focused. The arrow colour comes back through buttonColor, and any other
    ''' state sets neither.
    ''' </summary>
    Private Sub drawYearMonthButton(ByVal sender As MyButton, ByVal g As Drawing.Graphics _
                          , ByVal status As MyButton.ボタン_表示状態 _
                          , ByRef buttonColor As Drawing.Color)


        Dim pD As xData.g3D_Data
        pD.文字フォント = Nothing
        pD.文字列 = ""

        If MyButton.ボタン_表示状態.選択 = status Then
            pD.表面色 = mHeaderFaceColor
            pD.明影色 = mHeaderDarkShadowColor
            pD.暗影色 = mHeaderBrightShadowColor

            buttonColor = sender._My選択中_文字色

        ElseIf MyButton.ボタン_表示状態.通常 = status Then
            pD.表面色 = mHeaderFaceColor
            pD.明影色 = mHeaderFaceColor
            pD.暗影色 = mHeaderFaceColor

            buttonColor = sender._My通常_文字色
        ElseIf MyButton.ボタン_表示状態.フォーカス = status Then
            pD.表面色 = mHeaderFaceColor
            pD.明影色 = mHeaderBrightShadowColor
            pD.暗影色 = mHeaderDarkShadowColor

            buttonColor = sender._Myフォーカス_文字色
        End If

        fc.gグラフィック関係.draw3Dボタン(g, 0, 0, sender.Width - 1, sender.Height - 1 _
        , pD)

    End Sub

    ''' <summary>
    ''' Draws a filled triangle 5 wide and 10 high. For a 20-wide button, X is Round(7.5) = 8,
    ''' giving (8,2), (13,7), (8,12), which points right.
    ''' </summary>
    Private Sub drawMonthButton(ByVal sender As MyButton, ByVal g As Drawing.Graphics _
                          , ByVal Status As MyButton.ボタン_表示状態)

        Dim penColor As System.Drawing.Color


        drawYearMonthButton(sender, g, Status, penColor)

        Dim po(2) As Point
        Dim tmp As Point
        po(0).X = CInt(System.Math.Round((sender.Width - 5) / 2))
        po(0).Y = 2

        po(1).X = po(0).X + 5
        po(1).Y = po(0).Y + 5

        po(2).X = po(0).X
        po(2).Y = po(1).Y + 5

        ' The name check is case-insensitive. Mirroring the X values makes PrevMonth's arrow point
        ' left: (13,2), (8,7), (13,12).
        If LCase(sender.Name) = LCase("PrevMonth") Then
            tmp.X = po(1).X
            po(1).X = po(0).X
            po(0).X = tmp.X
            po(2).X = tmp.X
        End If

        fc.gグラフィック関係.draw多角形_塗りつぶし(g, po, penColor)

    End Sub

    ''' <summary>
    ''' Draws two joined chevrons as one 7-point polygon. For a 20-wide button the points are (5,2),
    ''' (10,7), (10,2), (15,7), (10,12), (10,7), (5,12), pointing right.
    ''' </summary>
    Private Sub drawYearButton(ByVal sender As MyButton, ByVal g As Drawing.Graphics _
                          , ByVal Status As MyButton.ボタン_表示状態)

        Dim penColor As Drawing.Color

        drawYearMonthButton(sender, g, Status, penColor)


        Dim wid As Integer = 5
        Dim po(6) As Point

        po(0).X = CInt(System.Math.Round((sender.Width - (wid * 2)) / 2))
        po(0).Y = 2
        po(1).X = po(0).X + wid
        po(1).Y = po(0).Y + wid
        po(2).X = po(1).X
        po(2).Y = po(1).Y - wid

        po(3).X = po(2).X + wid
        po(3).Y = po(2).Y + wid

        po(4).X = po(3).X - wid
        po(4).Y = po(3).Y + wid

        po(5).X = po(4).X
        po(5).Y = po(4).Y - wid

        po(6).X = po(5).X - wid
        po(6).Y = po(5).Y + wid

        ' Rebuilds the points for PrevYear from the same start X, giving (5,7), (10,2), (10,7),
        ' (15,2), (15,12), (10,7), (10,12), which point left.
        If LCase(sender.Name) = LCase("PrevYear") Then
            po(0).X = po(0).X
            po(0).Y = 2 + wid
            po(1).X = po(0).X + wid
            po(1).Y = po(0).Y - wid
            po(2).X = po(1).X
            po(2).Y = po(0).Y

            po(3).X = po(2).X + wid
            po(3).Y = po(1).Y

            po(4).X = po(3).X
            po(4).Y = po(2).Y + wid

            po(5).X = po(4).X - wid
            po(5).Y = po(2).Y

            po(6).X = po(1).X
            po(6).Y = po(4).Y
        End If

        fc.gグラフィック関係.draw多角形_塗りつぶし(g, po, penColor)

    End Sub

    Private Sub PrevYear_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrevYear._MyClick
        Me._Myデフォルト日付 = fc.d日付関係.翌年または前年(_Myデフォルト日付, -1)
    End Sub
    Private Sub PrevYear_MyBeforePaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics _
                                        , ByVal Status As MyButton.ボタン_表示状態 _
                                        , ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles PrevYear._MyPainting
        IsNoDisp = True
        drawYearButton(sender, g, Status)
    End Sub
    Private Sub NextYear_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextYear._MyClick
        Me._Myデフォルト日付 = fc.d日付関係.翌年または前年(_Myデフォルト日付, 1)
    End Sub
    Private Sub NextYear_MyBeforePaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics _
                                        , ByVal Status As MyButton.ボタン_表示状態 _
                                        , ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles NextYear._MyPainting
        IsNoDisp = True
        drawYearButton(sender, g, Status)
    End Sub
#End Region

#Region "  ▼日付ボタン  "
    ''' <summary>
    ''' Handles clicks from every cell, because the constructor attaches this handler to all the
    ''' clones as well.
    ''' </summary>
    Private Sub MyButton1_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyButton1._MyClick
        Dim btn As MyButton = CType(sender, MyButton)

        ' The day number is the text set in makeDayInf.
        RaiseEvent MyClick(btn, セルの日付(btn.Name, CInt(Val(btn._My文字列))))
    End Sub

    ''' <summary>
    ''' The date of the day cell named cellName that shows day number idx2 in the displayed month.
    ''' </summary>
    Private Function セルの日付(ByVal cellName As String, ByVal idx2 As Integer) As Date
        ' The cell index comes from the name.
        Dim idx As Integer = CInt(Val(Mid(cellName, Len(mPicDateName) + 1)))
        Dim month As Integer = Microsoft.VisualBasic.DateAndTime.Month(_Myデフォルト日付)

        ' The first row can show only late days of the previous month (over 7), and cells 29 to 42
        ' can show at most 14 days of the next month, a case reached when a 28-day month starts on
        ' Sunday. So cell 2 showing 30 belongs to the previous month, and cell 35 showing 3
        ' belongs to the next one.
        If idx <= 7 And 7 < idx2 Then
            month -= 1
        ElseIf 29 <= idx And idx2 <= 14 Then
            month += 1
        End If
        ' A month of 0 or 13 rolls into the adjacent year through DateSerial.
        Return DateSerial(Microsoft.VisualBasic.DateAndTime.Year(_Myデフォルト日付), month, idx2)
    End Function
    Private Sub MyButton1_MyAfterPaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics _
                                      , ByVal Status As MyButton.ボタン_表示状態 _
                                      , ByVal g3dList As Microsoft.VisualBasic.Collection) Handles MyButton1._MyPainted

        ' The day number is read from the first drawn item; with no list or an empty one, nothing
        ' is raised.
        If Not g3dList Is Nothing Then
            If g3dList.Count > 0 Then

                Dim pD As xData.g3D_Data = CType(g3dList(1), xData.g3D_Data)

                ' The day number is taken from the first item (Collection indexes from 1).
                RaiseEvent MyPainted(sender, g, Status, セルの日付(sender.Name, CInt(Val(pD.文字列))))

            End If
        End If
    End Sub
    Private Sub MyButton1_MyBeforePaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics _
                                       , ByVal Status As MyButton.ボタン_表示状態 _
                                       , ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MyButton1._MyPainting
        ' ByRef arguments pass straight through, so the subscriber can suppress or change what the
        ' cell draws.
        RaiseEvent MyPainting(sender, g, Status, IsNoDisp, g3dList)
    End Sub
#End Region

#Region "  ▼最前面確定ボタン  "

    ''' <summary>
    ''' The close button only reports the click; what closing means is left to the subscriber.
    ''' </summary>
    Private Sub CloseButton_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton._MyClick
        Dim btn As MyButton = CType(sender, MyButton)
        RaiseEvent MyClose(btn)
    End Sub

#End Region

End Class
