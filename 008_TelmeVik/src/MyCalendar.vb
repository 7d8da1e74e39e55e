' A month-view date picker control: a 6-by-7 grid of MyButton cells on Panel1, a header bar with
' the month text, previous/next month and year buttons and an optional close button. The
' constructor creates 41 cells beside the designer's MyButton1, names them by cell number and
' wires them to the same handlers. makeDayInf then maps each cell to a date, colour and enabled
' state for the month in _Myデフォルト年月. Panel1's Paint draws the frame and weekday header in
' paintBase, which also measures the cell width, and then calls repositioning to lay out every
' button, so the two must run in that order. Cell clicks update the selected-day list and are
' relayed to the host as _MyClick, and cell paint events are relayed so the host can draw on
' cells.
Option Explicit On
Option Strict On

Imports System.Drawing.Drawing2D

Public Class MyCalendar

#Region "カレンダは表示外部クラスに公開するイベント"

    ''' <summary>
    ''' 日付ボタン（MyButton）の描画イベントを外部へ中継する
    ''' </summary>
    Public Event _MyPainting(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)
    ''' <summary>
    ''' Relayed from a cell before drawing, with its g3dList passed by reference so a host handler
    ''' can change or replace it.
    ''' </summary>
    Public Event _MyPaint直前のリスト(ByVal sender As MyButton, ByVal Status As en.ボタン_表示状態, ByRef g3dList As Collection)
    ''' <summary>
    ''' Raised after a cell paints; dayValue is the grid start date plus the cell number minus one,
    ''' so a host can draw on a cell by date without knowing the layout.
    ''' </summary>
    Public Event _MyPainted(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal status As en.ボタン_表示状態, ByVal dayValue As DateTime)


    ''' <summary>
    ''' 日付ボタンのクリックイベントを外部へ中継する
    ''' </summary>
    Public Event _MyClick(ByVal sender As MyCalendar, ByVal clickDate As DateTime, ByVal dayList() As Boolean)
    ''' <summary>
    ''' Forwarded from a cell's _MyClicking with isCancel passed through by reference, so whatever
    ''' the host sets is what the cell sees.
    ''' </summary>
    Public Event _MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

    ''' <summary>
    ''' 前、翌、月、年ボタンのイベント
    ''' </summary>
    Public Event _My翌月ボタン_Clicking(ByVal sender As MyCalendar, ByRef isCancel As Boolean)
    Public Event _My翌月ボタン_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Each navigation button raises its Clicking event first with isCancel False, and a host that
    ''' sets it True stops the move; the matching Click event fires only after the month and day
    ''' have changed.
    ''' </summary>
    Public Event _My前月ボタン_Clicking(ByVal sender As MyCalendar, ByRef isCancel As Boolean)
    Public Event _My前月ボタン_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Event _My翌年ボタン_Clicking(ByVal sender As MyCalendar, ByRef isCancel As Boolean)
    Public Event _My翌年ボタン_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Event _My前年ボタン_Clicking(ByVal sender As MyCalendar, ByRef isCancel As Boolean)
    Public Event _My前年ボタン_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Raised from CloseButton's click with that button as sender; the calendar itself only raises
    ''' the event.
    ''' </summary>
    Public Event MyClose(ByVal sender As MyButton)
    ''' <summary>
    ''' Name prefix shared by the day cells; the rest of a cell's name is its grid number 1 to 42,
    ''' which makeDayInf, repositioning and the click and paint handlers read back. The designer's
    ''' MyButton1 fits the scheme as cell 1.
    ''' </summary>
    Private mPicDateName As String = "MyButton"

#End Region

#Region "カレンダは内部で処理するプロパティーとフィールドの定義"

    ''' <summary>
    ''' True by default: navigation buttons hidden, and cells outside the shown month disabled by
    ''' makeDayInf.
    ''' </summary>
    Private mIsFixMonth As Boolean = True
    Public Property _MyIsクローズボタン() As Boolean
        Get
            Return mIsCloseButton
        End Get
        Set(value As Boolean)
            mIsCloseButton = value
            Me.CloseButton.Visible = value
            ' repositioning moves the next-month and next-year buttons to make room for the close
            ' button, and the repaint redraws the header, whose text offset also depends on this
            ' flag.
            Call repositioning()
            Me.Panel1.Invalidate()

        End Set
    End Property

    Public Property _MyIs月固定() As Boolean
        Get
            Return mIsFixMonth
        End Get
        Set(ByVal value As Boolean)
            mIsFixMonth = value
            ' makeDayInf is rerun because it disables out-of-month cells only while this flag is
            ' True.
            Me.PrevMonth.Visible = Not (value)
            Me.NextMonth.Visible = Not (value)
            Me.PrevYear.Visible = Not (value)
            Me.NextYear.Visible = Not (value)
            Call makeDayInf()
        End Set
    End Property
    Private mHeaderFaceColor As System.Drawing.Color = Color.LightSteelBlue
    Private mHeaderBrightShadowColor As System.Drawing.Color = Color.White
    Private mHeaderDarkShadowColor As System.Drawing.Color = Color.SteelBlue
    Private mIsCloseButton As Boolean = False

    Private mIs次月_翌年ボタン表示 As Boolean = True
    Public Property _MyIs次月_翌年ボタン表示() As Boolean
        Get
            Return mIs次月_翌年ボタン表示
        End Get
        Set(ByVal Value As Boolean)
            ' The setter only stores the flag; MyCalendar_Load reads it to set the visibility of
            ' NextMonth and NextYear.
            mIs次月_翌年ボタン表示 = Value
        End Set
    End Property

    Private mIs前月_前年ボタン表示 As Boolean = True
    Public Property _MyIs前月_前年ボタン表示() As Boolean
        Get
            Return mIs前月_前年ボタン表示
        End Get
        Set(ByVal Value As Boolean)
            ' The setter only stores the flag; MyCalendar_Load reads it to set the visibility of
            ' PrevMonth and PrevYear.
            mIs前月_前年ボタン表示 = Value
        End Set
    End Property

    Private mIs月移動時にクリックイベントを発生させる As Boolean = False
    Public Property _MyIs月移動時にクリックイベントを発生させる() As Boolean
        Get
            Return mIs月移動時にクリックイベントを発生させる
        End Get
        Set(ByVal Value As Boolean)
            mIs月移動時にクリックイベントを発生させる = Value
        End Set
    End Property

    ''' <summary>
    ''' Day of month (1 to 31) to select in the shown month. A value of 0 makes _Myクリック年月日 return
    ''' Date.MinValue and stops makeDayInf from tinting today's cell.
    ''' </summary>
    Private mDefaultDay As Integer = 0
    Private mDefaultDate As DateTime = Date.Today
    Public Property _Myデフォルト日付() As Integer
        Get
            Return mDefaultDay
        End Get
        Set(ByVal Value As Integer)
            mDefaultDay = Value
            ' Marks the day in mDayList without clearing other days. makeDayInf selects a cell
            ' only when its day equals this value and its mDayList entry is True. The value must
            ' be 0 to 31, or the array index throws.
            mDayList(Value) = True
            Me.Panel1.Invalidate()
            Call makeDayInf()
        End Set
    End Property

    Public Property _Myデフォルト年月() As Date
        Get
            Return mDefaultDate
        End Get
        Set(ByVal Value As Date)
            Dim iDay As Integer = 0

            ' A null date arriving while a date is already set gives a fresh, all-False mDayList
            ' and keeps mDefaultDate. Otherwise a null value becomes today, and the new date's day
            ' becomes the only True entry: setting the 15th leaves only mDayList(15) True.
            ' mDefaultDay is not changed here, which is why the navigation handlers set _Myデフォルト日付
            ' next.
            If mAdo.isNullDate(mDefaultDate) = False And mAdo.isNullDate(Value) Then
                mDayList = New Boolean(31) {}
            Else
                If mAdo.isNullDate(Value) Then Value = fc.d日付関係.当日()
                mDefaultDate = Value
                iDay = fc.d日付関係.日付D_Int(mDefaultDate)
            End If

            For i As Integer = 1 To 31
                mDayList(i) = False
                If i = iDay Then mDayList(i) = True
            Next
            Me.Panel1.Invalidate()
            Call makeDayInf()
        End Set
    End Property
    Public ReadOnly Property _Myクリック年月日() As Date
        Get
            ' DateSerial rolls an overlong day into the next month: day 31 in a 30-day month gives
            ' the 1st of the following month.
            If mAdo.isNullDate(Me._Myデフォルト年月) OrElse 0 = Me._Myデフォルト日付 Then
                Return Date.MinValue
            End If
            Return DateSerial(Year(Me._Myデフォルト年月), Month(Me._Myデフォルト年月), Me._Myデフォルト日付)
        End Get
    End Property
    Private mIs選択済みの日付の再クリックを無視 As Boolean = False
    ''' <summary>
    ''' When True, clicking the day that is already selected does not unselect it; see
    ''' MyButton1_MyUnClick.
    ''' </summary>
    Public Property Is選択済みの日付の再クリックを無視() As Boolean
        Get
            Return mIs選択済みの日付の再クリックを無視
        End Get
        Set(ByVal Value As Boolean)
            mIs選択済みの日付の再クリックを無視 = Value
        End Set
    End Property
    Private mIs日付複数選択可 As Boolean = False
    ''' <summary>
    ''' When False, MyButton1_MyClick makes the clicked day the only selected one. When True, the
    ''' list follows the cells' own toggle states.
    ''' </summary>
    Public Property _MyIs日付複数選択可() As Boolean
        Get
            Return mIs日付複数選択可
        End Get
        Set(value As Boolean)
            mIs日付複数選択可 = value
        End Set
    End Property

    Private m無効日付リスト() As Boolean
    ''' <summary>
    ''' Indexed by day of month 1 to 31: a False entry disables that day's cell in makeDayInf, and a
    ''' True entry or a Nothing array leaves days enabled. The array's upper bound must reach the
    ''' month's last day.
    ''' </summary>
    Public Property _My無効日付リスト() As Boolean()
        Get
            Return m無効日付リスト
        End Get
        Set(value As Boolean())
            m無効日付リスト = value
            makeDayInf()
        End Set
    End Property

    Private mIsExtraデータ表示 As Boolean = False

    ''' <summary>
    ''' Turns on drawing of the per-cell strings from _MyExtra表示データ設定 in MyButton1_MyAfterPaint; the
    ''' data is stored whether this is on or off.
    ''' </summary>
    Public Property _MyIsExtraデータ表示() As Boolean
        Get
            Return mIsExtraデータ表示

        End Get
        Set(value As Boolean)
            mIsExtraデータ表示 = value

        End Set
    End Property

    ''' <summary>
    ''' The slot is the number of days since m表示開始年月日 plus 1, so the top-left cell is slot 1 and the
    ''' last cell is slot 42. Dates outside the shown grid return an empty string.
    ''' </summary>
    Public Function _MyExtra表示データ取得(ByVal i日付 As DateTime) As String
        If m表示開始年月日 <= i日付 AndAlso i日付 <= m表示終了年月日 Then
            Dim iCount As Integer = CInt(DateDiff(DateInterval.Day, m表示開始年月日, i日付))

            Return mExtra表示データ(iCount + 1)
        End If
        Return ""

    End Function
    ''' <summary>
    ''' Four parallel arrays with slots 1 to 42, one per grid cell; slot 0 is not used. Slots are
    ''' tied to cell positions, not dates, and makeDayInf does not shift them, so after a month
    ''' change a slot appears under a different date unless the host clears and refills them.
    ''' </summary>
    Private mExtra表示データフォント名(42) As String
    Private mExtra表示データフォントサイズ(42) As Integer
    Private mExtra表示データ色(42) As Color

    Private mExtra表示データ(42) As String


    Public Sub _MyExtra表示データ設定(ByVal i日付 As DateTime, ByVal i文字 As String, ByVal i文字色 As Color, ByVal i文字フォント名 As String, ByVal i文字フォントサイズ As Integer)
        ' DateTime.MinValue clears every slot: ReDim without Preserve keeps the bound of 42 and
        ' refills all four arrays with default values.
        If DateTime.MinValue = i日付 Then
            ReDim mExtra表示データ(UBound(mExtra表示データ))
            ReDim mExtra表示データ色(UBound(mExtra表示データ))
            ReDim mExtra表示データフォント名(UBound(mExtra表示データ))
            ReDim mExtra表示データフォントサイズ(UBound(mExtra表示データ))
        Else
            ' Dates outside the current grid are ignored. Example: a date three days after the
            ' grid start has an offset of 3 and goes to slot 4, the fourth cell of the top row.
            If m表示開始年月日 <= i日付 AndAlso i日付 <= m表示終了年月日 Then
                Dim iCount As Integer = CInt(DateDiff(DateInterval.Day, m表示開始年月日, i日付))

                mExtra表示データ(iCount + 1) = i文字

                mExtra表示データフォント名(iCount + 1) = i文字フォント名
                mExtra表示データフォントサイズ(iCount + 1) = i文字フォントサイズ
                mExtra表示データ色(iCount + 1) = i文字色
            End If
        End If

    End Sub


#End Region

#Region "未整理プロパティー"
    Private mTextFont As Font
    Public Property _My文字フォント() As Font
        Get
            Return mTextFont
        End Get
        Set(ByVal Value As Font)
            ' makeDayInf pushes the font into every cell caption, so a change shows at once.
            mTextFont = Value
            Call makeDayInf()
        End Set
    End Property
    Private mTodayTextColor As System.Drawing.Color = Color.White
    ''' <summary>
    ''' makeDayInf uses the face colour as the normal face of today's cell when a default day is set
    ''' and today is not that day.
    ''' </summary>
    Private mTodayFaceColor As System.Drawing.Color = Color.MistyRose
    Public Property _My当日_文字色() As System.Drawing.Color
        Get
            Return mTodayTextColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mTodayTextColor = Value
        End Set
    End Property
    Public Property _My当日_表面色() As System.Drawing.Color
        Get
            Return mTodayFaceColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mTodayFaceColor = Value
        End Set
    End Property

    Private mTodayBrightShadowColor As System.Drawing.Color


    Public Property _My当日_左上枠色() As System.Drawing.Color
        Get
            Return mTodayBrightShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mTodayBrightShadowColor = Value
        End Set
    End Property

    Private mTodayDarkShadowColor As System.Drawing.Color


    Public Property _My当日_右下枠色() As System.Drawing.Color
        Get
            Return mTodayDarkShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mTodayDarkShadowColor = Value
        End Set
    End Property


    Private mTextColor As System.Drawing.Color = Color.Black

    Public Property _My通常_文字色() As System.Drawing.Color
        Get
            Return mTextColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mTextColor = Value
        End Set
    End Property
    ''' <summary>
    ''' setDayColor copies the normal colours into each cell in the constructor. makeDayInf later
    ''' reapplies the face colour, and it replaces the text colour with weekday or holiday colours;
    ''' border colours are not reapplied.
    ''' </summary>
    Private mFaceColor As System.Drawing.Color = Color.White

    Public Property _My通常_表面色() As System.Drawing.Color
        Get
            Return mFaceColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFaceColor = Value
        End Set
    End Property

    Private mBrightShadowColor As System.Drawing.Color = Color.White


    Public Property _My通常_左上枠色() As System.Drawing.Color
        Get
            Return mBrightShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mBrightShadowColor = Value
        End Set
    End Property
    Private mDarkShadowColor As System.Drawing.Color = Color.White
    Public Property _My通常_右下枠色() As System.Drawing.Color
        Get
            Return mDarkShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mDarkShadowColor = Value
        End Set
    End Property

    ''' <summary>
    ''' setDayColor copies the selected-state colours into each cell once, in the constructor. The
    ''' _My選択日リスト setter reads the selected face back from the cell.
    ''' </summary>
    Private mSelectedTextColor As System.Drawing.Color = Color.White

    Public Property _My選択中_文字色() As System.Drawing.Color
        Get
            Return mSelectedTextColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mSelectedTextColor = Value
        End Set
    End Property
    Private mSelectedFaceColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 166, 166, 166)

    Public Property _My選択中_表面色() As System.Drawing.Color
        Get
            Return mSelectedFaceColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mSelectedFaceColor = Value
        End Set
    End Property

    Private mSelectedBrightShadowColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 96, 96, 96)


    Public Property _My選択中_左上枠色() As System.Drawing.Color
        Get
            Return mSelectedBrightShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mSelectedBrightShadowColor = Value
        End Set
    End Property

    Private mSelectedDarkShadowColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 136, 136, 136)


    Public Property _My選択中_右下枠色() As System.Drawing.Color
        Get
            Return mSelectedDarkShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mSelectedDarkShadowColor = Value
        End Set
    End Property


    ''' <summary>
    ''' makeDayInf overrides the focus text colour of each cell with that cell's weekday or holiday
    ''' colour.
    ''' </summary>
    Private mFocusTextColor As System.Drawing.Color = Color.Black

    Public Property _Myフォーカス_文字色() As System.Drawing.Color
        Get
            Return mFocusTextColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFocusTextColor = Value
        End Set
    End Property

    Private mFocusFaceColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 220, 220, 220)


    Public Property _Myフォーカス_表面色() As System.Drawing.Color
        Get
            Return mFocusFaceColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFocusFaceColor = Value
        End Set
    End Property

    Private mFocusBrightShadowColor As System.Drawing.Color = Color.White

    Public Property _Myフォーカス_左上枠色() As System.Drawing.Color
        Get
            Return mFocusBrightShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFocusBrightShadowColor = Value
        End Set
    End Property

    Private mFocusDarkShadowColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 134, 134, 134)


    Public Property _Myフォーカス_右下枠色() As System.Drawing.Color
        Get
            Return mFocusDarkShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFocusDarkShadowColor = Value
        End Set
    End Property


    ''' <summary>
    ''' makeDayInf replaces the disabled text colour with a translucent weekday or holiday tint.
    ''' </summary>
    Private mDisableTextColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 192, 192, 192)

    Public Property _My無効_文字色() As System.Drawing.Color
        Get
            Return mDisableTextColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mDisableTextColor = Value
        End Set
    End Property

    Private mDisableFaceColor As System.Drawing.Color = Color.White

    Public Property _My無効_表面色() As System.Drawing.Color
        Get
            Return mDisableFaceColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mDisableFaceColor = Value
        End Set
    End Property
    Private mDisableBrightShadowColor As System.Drawing.Color = Color.White

    Public Property _My無効_左上枠色() As System.Drawing.Color
        Get
            Return mDisableBrightShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mDisableBrightShadowColor = Value
        End Set
    End Property

    Private mDisableDarkShadowColor As System.Drawing.Color = Color.White

    Public Property _My無効_右下枠色() As System.Drawing.Color
        Get
            Return mDisableDarkShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mDisableDarkShadowColor = Value
        End Set
    End Property


    ''' <summary>
    ''' Layout values in pixels. mTopPicDate is the top of the first cell row, just below the
    ''' weekday labels, and mFrameSize is the inset of the inner frame. mWidthPicDate and
    ''' mLeftPicDate stay 0 until paintBase measures them.
    ''' </summary>
    Private mTopPicDate As Integer = 40
    Private mWidthPicDate As Integer = 0
    Private mLeftPicDate As Integer = 0
    Private mFrameSize As Integer = 4

    ''' <summary>
    ''' First and last dates of the 42-cell grid, set by makeDayInf. The extra-data slots and the
    ''' cell date in the paint handler are offsets from the start date.
    ''' </summary>
    Private m表示開始年月日 As DateTime
    Private m表示終了年月日 As DateTime

    Public ReadOnly Property _My表示開始年月日() As DateTime
        Get
            Return m表示開始年月日
        End Get
    End Property
    Public ReadOnly Property _My表示終了年月日() As DateTime
        Get
            Return m表示終了年月日
        End Get
    End Property


    ''' <summary>
    ''' Rebuilds the date mapping for the month in _Myデフォルト年月 and restyles every cell. Cell n gets
    ''' day n minus the weekday index of the 1st plus 1, and DateSerial rolls days outside the month
    ''' into the neighbouring months. mDayButtonList is rebuilt so that only cells of the shown
    ''' month are indexed by day. The setters for month, day, font, disabled list and fixed-month
    ''' flag call this.
    ''' </summary>
    Private Sub makeDayInf()
        Dim i年 As Integer
        Dim i月 As Integer
        Dim id月 As Integer

        m表示開始年月日 = Nothing
        m表示終了年月日 = Nothing
        i年 = Year(Me._Myデフォルト年月)
        i月 = Month(Me._Myデフォルト年月)
        id月 = -fc.d日付関係.曜日_Index(fc.d日付関係.月初(Me._Myデフォルト年月), True)

        m表示開始年月日 = DateSerial(i年, i月, 1 - (fc.d日付関係.曜日_Index(fc.d日付関係.月初(Me._Myデフォルト年月), True) - 1))
        ' Start plus 41 days covers all 42 cells; the loop below reassigns the end to each cell's
        ' date as it visits them.
        m表示終了年月日 = DateSerial(Year(m表示開始年月日), Month(m表示開始年月日), fc.d日付関係.日付D_Int(m表示開始年月日) + 42 - 1)
        ' Rebuilt on every call so no day keeps a button from an earlier month. Days the month
        ' lacks, such as 30 and 31 in a 29-day month, stay Nothing.
        ReDim mDayButtonList(31)
        Dim btn As MyButton
        Dim ctrl As Object

        For Each ctrl In Me.Panel1.Controls
            btn = TryCast(ctrl, MyButton)
            If btn IsNot Nothing Then
                Dim btn1 As MyButton = btn
                ' Only controls whose names start with the prefix are treated as day cells; other
                ' controls on Panel1 are skipped.
                If Mid(btn1.Name, 1, Len(mPicDateName)) = mPicDateName Then
                    Dim id As Integer = fc.ToInt(Mid(btn1.Name, Len(mPicDateName) + 1), False)

                    Dim dte As DateTime = DateSerial(i年, i月, id + id月 + 1)
                    If Nothing = m表示開始年月日 Then m表示開始年月日 = dte
                    m表示終了年月日 = dte
                    Dim i日付 As Integer = fc.d日付関係.日付D_Int(dte)
                    If i月 = Month(dte) Then
                        mDayButtonList(i日付) = btn
                    End If
                    btn1._My文字列フォント = Me.mTextFont
                    btn1._My文字列 = CStr(i日付)
                    btn1._My通常_文字色 = Me._My通常_文字色

                    ' Colour order: a holiday reported by mCashManager.Holiday (when it is set) is
                    ' red, then a weekday string starting with 土 is blue, then 日 is red, otherwise
                    ' black. Each branch also sets a translucent disabled text colour of the same
                    ' hue.
                    If Not mCashManager.Holiday Is Nothing AndAlso mCashManager.Holiday.IsHoliday(dte) Then
                        btn1._My通常_文字色 = Color.Red
                        btn1._My無効_文字色 = Color.FromArgb(96, 255, 0, 0)
                    ElseIf ("土" = Mid(fc.d日付関係.曜日_String(dte), 1, 1)) Then
                        btn1._My通常_文字色 = Color.Blue
                        btn1._My無効_文字色 = Color.FromArgb(96, 0, 0, 255)
                    ElseIf ("日" = Mid(fc.d日付関係.曜日_String(dte), 1, 1)) Then
                        btn1._My通常_文字色 = Color.Red
                        btn1._My無効_文字色 = Color.FromArgb(96, 255, 0, 0)
                    Else
                        btn1._My通常_文字色 = Color.Black
                        btn1._My無効_文字色 = Color.FromArgb(96, 192, 192, 192)
                    End If
                    btn1._Myフォーカス_文字色 = btn1._My通常_文字色
                    btn1._My通常_表面色 = Me._My通常_表面色

                    ' Every cell is first re-enabled and unselected so no state carries over from
                    ' the previous month, and the branches below decide both afresh.
                    If (False = btn1.Enabled) Then btn1.Enabled = True
                    btn1._MyIs選択状態 = False

                    ' Spill-over cells get a light grey caption. They are disabled only while the
                    ' month is fixed; otherwise a click moves the calendar to their month.
                    If (i月 <> Month(dte)) Then
                        btn1._My通常_文字色 = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(200, Byte), Integer), _
                                 CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
                        If _MyIs月固定 Then btn1.Enabled = False
                    Else
                        btn1._Myボタンタイプ = en.ButtonType.トグル_ボタン動作
                        If Not (m無効日付リスト Is Nothing) AndAlso Not (m無効日付リスト(i日付)) Then
                            btn1.Enabled = False
                        Else
                            btn1.Enabled = True
                            ' Selection was cleared just above, so the first test is False here; a
                            ' cell is selected only when its day equals _Myデフォルト日付 and mDayList
                            ' marks that day.
                            If btn1._MyIs選択状態 OrElse (Me._Myデフォルト日付 = fc.d日付関係.日付D_Int(dte) AndAlso mDayList(Me._Myデフォルト日付)) Then
                                btn1._MyIs選択状態 = True
                            Else
                                If Me._Myデフォルト日付 > 0 AndAlso System.DateTime.Today.Equals(dte) Then
                                    btn1._My通常_表面色 = Me._My当日_表面色
                                End If
                            End If
                        End If
                    End If

                End If
            End If

        Next

    End Sub
#End Region

#Region "イベントハンドル"

    ''' <summary>
    ''' Places the header buttons by Panel1's width and lays out the cells in 7 columns and 6 rows.
    ''' Example with the close button hidden on a panel 200 wide: the arrows are 20 wide,
    ''' PrevMonth.Left = 1 + 4 + 20 + 10 = 35, PrevYear.Left = 35 - 21 = 14, NextMonth.Left = 200 -
    ''' 25 - 28 = 147 and NextYear.Left = 168. Cell width comes from mWidthPicDate, which is 0 until
    ''' paintBase has run.
    ''' </summary>
    Private Sub repositioning()
        Dim iMyButtonWidth As Integer
        Dim iMyButtonHeight As Integer
        Dim iMyButtonLeft As Integer
        Dim iMyButtonTop As Integer
        Dim idx As Integer
        Dim mWidthCloseButton As Integer
        Dim mTipMonth As Integer
        Dim mTipWidth As Integer
        Dim mLeftNextMonth As Integer
        mWidthCloseButton = Me.CloseButton.Width
        mTipMonth = 0
        mTipWidth = 0

        With Me.CloseButton
            .Top = 6
            .Height = 14
            .Left = Me.Panel1.Width - .Width - Me.mFrameSize * 2 + 1
            .Visible = Me.mIsCloseButton
        End With
        ' With the close button hidden its width counts as 0, so the next buttons move toward the
        ' edge. With it shown, mTipWidth feeds the two narrower layouts.
        If Me.mIsCloseButton Then mTipWidth = 32 Else mWidthCloseButton = 0

        mTipMonth = 10
        mLeftNextMonth = 28 + mWidthCloseButton

        With Me.PrevMonth
            .Top = 6
            ' Three width bands: above 185, 171 to 185, and 170 or less, each with a narrower
            ' arrow and a smaller gap.
            If Me.Panel1.Width > 185 Then
                .Width = 20
            ElseIf Me.Panel1.Width > 170 Then
                .Width = 14
                mTipMonth = 6
                mLeftNextMonth = 24 - mWidthCloseButton + mTipWidth
            Else
                .Width = 12
                mTipMonth = 2
                mLeftNextMonth = 28 - mWidthCloseButton + mTipWidth
            End If

            .Height = 14
            .Left = 1 + Me.mFrameSize + .Width + mTipMonth
        End With

        With Me.PrevYear
            .Top = Me.PrevMonth.Top
            .Width = Me.PrevMonth.Width
            .Height = Me.PrevMonth.Height
            .Left = Me.PrevMonth.Left - .Width - 1
        End With

        With Me.NextMonth
            .Left = Me.Panel1.Width - (1 + Me.mFrameSize + Me.PrevMonth.Width) - mLeftNextMonth
            .Top = Me.PrevMonth.Top
            .Width = Me.PrevMonth.Width
            .Height = Me.PrevMonth.Height

        End With

        With Me.NextYear
            .Top = Me.PrevMonth.Top
            .Width = Me.PrevMonth.Width
            .Height = Me.PrevMonth.Height
            .Left = Me.NextMonth.Left + .Width + 1
        End With


        iMyButtonWidth = mWidthPicDate
        ' Six rows share the height below mTopPicDate and the frame: (Height - 50) / 6, so a
        ' height of 170 gives rows of 20.
        iMyButtonHeight = CInt((Me.Panel1.Height - (Me.mFrameSize * 2 + 1 + 1 + mTopPicDate)) / 6)

        For Each ctrl As Object In Me.Panel1.Controls
            Dim btn As MyButton = TryCast(ctrl, MyButton)
            If btn IsNot Nothing Then
                If Mid(btn.Name, 1, Len(mPicDateName)) = mPicDateName Then
                    idx = fc.ToInt(Mid(btn.Name, Len(mPicDateName) + 1), False)
                    ' Cell n sits in column (n - 1) Mod 7 and row (n - 1) \ 7, both counted from
                    ' 0. Example: cell 9 is column 1 of row 1.
                    iMyButtonLeft = mLeftPicDate + ((idx - 1) Mod 7) * iMyButtonWidth
                    iMyButtonTop = Me.MyButton1.Top + iMyButtonHeight * ((idx - 1) \ 7)
                    With btn
                        .Left = iMyButtonLeft
                        .Top = iMyButtonTop
                        .Width = iMyButtonWidth
                        .Height = iMyButtonHeight
                    End With
                End If
            End If
        Next

    End Sub


    ''' <summary>
    ''' Draws the control background on Panel1: an outer bevelled frame, an inner frame, a header
    ''' bar with the year-month text from fc.d日付関係.和暦YM, a DarkKhaki separator line and seven
    ''' weekday labels. It also stores the cell width and left edge that repositioning uses.
    ''' </summary>
    Private Sub paintBase(ByVal g As Graphics)
        Dim rc As Rectangle = New Rectangle(0, 0, Me.Panel1.Width, Me.Panel1.Height)
        Dim g3d As xData.g3D_Data
        Dim col As Color
        Dim strNengo As String = fc.d日付関係.和暦YM(Me._Myデフォルト年月, False)
        With g3d
            col = Me.Panel1.BackColor
            .表面色 = col
            .明影色 = Color.White
            .暗影色 = Color.FromArgb(255, 192, 192, 192)
            .文字フォント = Nothing
            .文字列 = ""
            fc.gグラフィック関係.draw3D矩形(g, 0, 0, rc.Width - 1, rc.Height - 1, g3d)
            ' Swapping the two shadow colours gives the inner rectangle the opposite bevel from
            ' the outer one.
            Dim col2 As Color = .暗影色
            .暗影色 = Color.FromArgb(255, 245, 245, 245)
            .明影色 = col2
            fc.gグラフィック関係.draw3D矩形(g, -1 + Me.mFrameSize, -1 + Me.mFrameSize, rc.Width - 1 - Me.mFrameSize, rc.Height - 1 - Me.mFrameSize, g3d)
            .文字色 = Color.Black
            .表面色 = Me.mHeaderFaceColor
            .暗影色 = Me.mHeaderDarkShadowColor
            .明影色 = .表面色
            .文字列 = strNengo
            .文字表示位置 = en.表示位置.センタリング
            .文字フォント = fc.gグラフィック関係.drawフォント作成("ＭＳ ゴシック", 9, True)

            ' The header text moves further left when the close button occupies the right end.
            If Me.mIsCloseButton Then
                .文字表示X座標 = -10

            Else

                .文字表示X座標 = -4
            End If

            Dim y As Integer
            Dim x As Integer
            Dim w As Integer
            Dim h As Integer
            x = 1 + Me.mFrameSize
            y = 1 + Me.mFrameSize
            w = 1 + rc.Width - (0 + Me.mFrameSize) * 2
            h = 15
            ' draw3Dボタン takes the right and bottom edges, not a width and height. The header spans
            ' x 5 to 1 + width - 8 (193 on a 200-wide panel) and y 5 to 20.
            fc.gグラフィック関係.draw3Dボタン(g, x, y, w, y + h, g3d)
            ' With the default mTopPicDate of 40 the line is at y 38, two pixels above the first
            ' cell row.
            y = Me.mTopPicDate - 2
            x = x + 2
            w = w - 2
            fc.gグラフィック関係.draw直線(g, x, y, w, y, Color.DarkKhaki, 1)

            ' Seven equal columns inside the frame: (200 - 10) / 7 = 27.14, which CInt rounds to
            ' 27.
            Me.mWidthPicDate = CInt((Me.Panel1.Width - (Me.mFrameSize * 2 + 1 + 1)) / 7)
            Me.mLeftPicDate = Me.mFrameSize + 1
            ' Weekday labels run from y = 38 - 15 + 1 = 24 to 36, between the header bar and the
            ' line.
            y = y - h + 1

            Dim x_w As Integer = Me.mLeftPicDate
            For i As Integer = 0 To 6

                ' Column 0 is labelled in red and column 6 in blue, matching the colours
                ' setDayColor gives each cell column.
                If i = 0 Then
                    .文字色 = Color.Red
                ElseIf i = 6 Then
                    .文字色 = Color.Blue
                Else
                    .文字色 = Color.Black
                End If
                .表面色 = Me.Panel1.BackColor
                .暗影色 = .表面色
                .明影色 = .表面色
                .文字列 = Mid("日月火水木金土", i + 1, 1)
                .文字フォント = fc.gグラフィック関係.drawフォント作成("ＭＳ ゴシック", 9, False)
                .文字表示位置 = en.表示位置.センタリング
                .文字表示X座標 = 0

                fc.gグラフィック関係.draw3Dボタン(g, x_w, y, x_w + Me.mWidthPicDate - 1, y + 12, g3d)
                x_w = x_w + Me.mWidthPicDate
            Next

        End With
    End Sub

    ''' <summary>
    ''' paintBase runs before repositioning because it refreshes mWidthPicDate, which repositioning
    ''' uses for the cell width.
    ''' </summary>
    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        Call Me.paintBase(e.Graphics)
        Call Me.repositioning()
    End Sub

    Private Sub NextMonth_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextMonth._MyClick

        Dim iIsCancel As Boolean = False
        RaiseEvent _My翌月ボタン_Clicking(Me, iIsCancel)
        If iIsCancel Then Return
        ' The month setter rebuilds the grid for the 1st of the next month with only day 1 marked;
        ' the day setter then sets mDefaultDay to 1 and rebuilds once more.
        Me._Myデフォルト年月 = fc.d日付関係.月初(fc.d日付関係.翌月または前月(Me._Myデフォルト年月, 1))
        Me._Myデフォルト日付 = 1
        RaiseEvent _My翌月ボタン_Click(sender, e)
        Me.Refresh()
    End Sub

    Private Sub NextMonth_MyBeforePaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles NextMonth._MyPainting

        ' The handler sets the by-reference flag and then paints the face and arrow itself through
        ' drawMonthButton.
        IsNoDisp = True
        Call drawMonthButton(sender, g, Status)


    End Sub

    Private Sub PrevMonth_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrevMonth._MyClick
        Dim iIsCancel As Boolean = False
        RaiseEvent _My前月ボタン_Clicking(Me, iIsCancel)
        If iIsCancel Then Return

        Dim dt As DateTime = CDate(fc.d日付関係.西暦YMD(Me._Myデフォルト年月))
        ' Moving back stops once the shown month's date is on or before the date parsed from this
        ' string.
        If CDate("明治01年10月7日") >= dt Then Return

        Me._Myデフォルト年月 = fc.d日付関係.月初(fc.d日付関係.翌月または前月(Me._Myデフォルト年月, -1))
        Me._Myデフォルト日付 = 1

        RaiseEvent _My前月ボタン_Click(sender, e)
        Me.Refresh()

    End Sub

    Private Sub PrevMonth_MyBeforePaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles PrevMonth._MyPainting
        IsNoDisp = True
        Call drawMonthButton(sender, g, Status)

    End Sub
    ''' <summary>
    ''' Paints a navigation button's face in header colours by status. The selected state swaps the
    ''' light and dark edges, the normal state is flat, and the focus state has a raised edge.
    ''' buttonColor returns the button's matching text colour for the arrow; any other status leaves
    ''' the face data and buttonColor at their defaults.
    ''' </summary>
    Private Sub drawYearMonthButton(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal status As en.ボタン_表示状態, ByRef buttonColor As Color)
        Dim g3d As xData.g3D_Data
        With g3d
            .文字フォント = Nothing
            .文字列 = ""
            If en.ボタン_表示状態.選択 = status Then
                .表面色 = Me.mHeaderFaceColor
                .明影色 = Me.mHeaderDarkShadowColor
                .暗影色 = Me.mHeaderBrightShadowColor
                buttonColor = sender._My選択中_文字色

            ElseIf en.ボタン_表示状態.通常 = status Then

                .表面色 = Me.mHeaderFaceColor
                .明影色 = Me.mHeaderFaceColor
                .暗影色 = Me.mHeaderFaceColor
                buttonColor = sender._My通常_文字色

            ElseIf en.ボタン_表示状態.フォーカス = status Then
                .表面色 = Me.mHeaderFaceColor
                .明影色 = Me.mHeaderBrightShadowColor
                .暗影色 = Me.mHeaderDarkShadowColor
                buttonColor = sender._Myフォーカス_文字色

            End If
            fc.gグラフィック関係.draw3Dボタン(g, 0, 0, sender.Width - 1, sender.Height - 1, g3d)
        End With
    End Sub
    ''' <summary>
    ''' Draws a filled triangle 5 wide and 10 high. With Width 20, points(0).X = CInt(7.5) = 8,
    ''' giving (8,2), (13,7), (8,12) with the point on the right. For PrevMonth the X values are
    ''' mirrored to (13,2), (8,7), (13,12).
    ''' </summary>
    Private Sub drawMonthButton(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態)
        Dim buttonColor As Color
        Call drawYearMonthButton(sender, g, Status, buttonColor)
        Dim points(2) As Point
        points(0).X = CInt((sender.Width - 5) / 2)
        points(0).Y = 2
        points(1).X = points(0).X + 5
        points(1).Y = points(0).Y + 5
        points(2).X = points(0).X
        points(2).Y = points(1).Y + 5
        Dim ptw As Point
        If LCase(sender.Name) = LCase("PrevMonth") Then
            ptw.X = points(1).X
            points(1).X = points(0).X
            points(0).X = ptw.X
            points(2).X = ptw.X
        End If
        fc.gグラフィック関係.draw多角形_塗りつぶし(g, points, buttonColor)
    End Sub
    ''' <summary>
    ''' Draws one seven-point filled polygon in steps of gap pixels. With Width 20, points(0).X = 5
    ''' and the points are (5,2), (10,7), (10,2), (15,7), (10,12), (10,7), (5,12). PrevYear uses its
    ''' own point list starting at (5,7).
    ''' </summary>
    Private Sub drawYearButton(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態)
        Dim buttonColor As Color
        Call drawYearMonthButton(sender, g, Status, buttonColor)
        Dim gap As Integer = 5
        Dim points(6) As Point
        points(0).X = CInt((sender.Width - gap * 2) / 2)
        points(0).Y = 2

        points(1).X = points(0).X + gap
        points(1).Y = points(0).Y + gap
        points(2).X = points(1).X
        points(2).Y = points(1).Y - gap
        points(3).X = points(2).X + gap
        points(3).Y = points(2).Y + gap
        points(4).X = points(3).X - gap
        points(4).Y = points(3).Y + gap
        points(5).X = points(4).X
        points(5).Y = points(4).Y - gap
        points(6).X = points(5).X - gap
        points(6).Y = points(5).Y + gap
        If LCase(sender.Name) = LCase("PrevYear") Then

            points(0).Y = 2 + gap

            points(1).X = points(0).X + gap
            points(1).Y = points(0).Y - gap
            points(2).X = points(1).X
            points(2).Y = points(0).Y
            points(3).X = points(2).X + gap
            points(3).Y = points(1).Y
            points(4).X = points(3).X
            points(4).Y = points(2).Y + gap
            points(5).X = points(4).X - gap
            points(5).Y = points(2).Y
            points(6).X = points(1).X
            points(6).Y = points(4).Y

        End If
        fc.gグラフィック関係.draw多角形_塗りつぶし(g, points, buttonColor)
    End Sub
    Private Sub PrevYear_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrevYear._MyClick

        Dim iIsCancel As Boolean = False
        RaiseEvent _My前年ボタン_Clicking(Me, iIsCancel)
        If iIsCancel Then Return
        Dim dt As DateTime = CDate(fc.d日付関係.西暦YMD(Me._Myデフォルト年月))
        ' As with PrevMonth, moving back stops once the shown date is on or before the date parsed
        ' from this string.
        If CDate("明治02年9月7日") >= dt Then Return
        ' Goes to the 1st of the same month one year earlier. The day setter then makes day 1 the
        ' default, as in the month handlers.
        Me._Myデフォルト年月 = fc.d日付関係.月初(fc.d日付関係.翌年または前年(Me._Myデフォルト年月, -1))
        Me._Myデフォルト日付 = 1
        RaiseEvent _My前年ボタン_Click(sender, e)
        Me.Refresh()

    End Sub

    Private Sub PrevYear_MyBeforePaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles PrevYear._MyPainting
        IsNoDisp = True
        Call drawYearButton(sender, g, Status)
    End Sub

    Private Sub NextYear_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextYear._MyClick
        Dim iIsCancel As Boolean = False
        RaiseEvent _My翌年ボタン_Clicking(Me, iIsCancel)
        If iIsCancel Then Return
        ' Goes to the 1st of the same month one year later, followed by the same day reset.
        Me._Myデフォルト年月 = fc.d日付関係.月初(fc.d日付関係.翌年または前年(Me._Myデフォルト年月, 1))
        Me._Myデフォルト日付 = 1
        RaiseEvent _My翌年ボタン_Click(sender, e)
        Me.Refresh()

    End Sub

    Private Sub NextYear_MyBeforePaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles NextYear._MyPainting
        IsNoDisp = True
        Call drawYearButton(sender, g, Status)
    End Sub


    ''' <summary>
    ''' ボタンコントロールのダブルクリック後、選択されていなければUnClickとして処理する
    ''' </summary>
    Private Sub MyButton1_MyDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyButton1._MyDoubleClick
        With CType(sender, MyButton)
            If ._MyIs選択状態 = False Then
                Call MyButton1_MyUnClick(sender, e)
            End If

        End With
    End Sub
    ''' <summary>
    ''' ボタンコントロールを選択対象にする
    ''' </summary>
    Private Sub MyButton1_MyUnClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyButton1._MyUnClick
        Dim btn As MyButton = CType(sender, MyButton)
        ' With the ignore flag on, unclicking the selected day only restores its selection and
        ' returns, so the host gets no _MyClick. Otherwise the unclick is handled exactly like a
        ' click.
        If Me.Is選択済みの日付の再クリックを無視 Then
            If btn._MyIs選択状態 = False Then
                btn._MyIs選択状態 = True
                Return
            End If
        End If

        Me.MyButton1_MyClick(sender, e)

    End Sub

    ''' <summary>
    ''' ボタンコントロールを押した時に発生するイベントをMyCalendarの_Myclickingイベントに渡す。
    ''' </summary>
    Private Sub MyButton1_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles MyButton1._MyClicking

        RaiseEvent _MyClicking(sender, isCancel)
    End Sub

    ''' <summary>
    ''' 日付ボタンのクリック時に選択日リストを更新し、MyCalendarの_MyClickイベントを発生させる。
    ''' </summary>
    Private Sub MyButton1_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyButton1._MyClick
        Dim btn As MyButton = CType(sender, MyButton)

        Dim i月 As Integer
        Dim i日付 As Integer
        ' i日付 is the grid cell number from the name; i月 is the day of month parsed from the
        ' caption.
        i日付 = fc.ToInt(Mid(btn.Name, Len(mPicDateName) + 1), False)
        i月 = fc.ToInt(btn._My文字列, False)
        Dim dte As Date

        Dim m As Integer = Month(Me._Myデフォルト年月)
        ' A first-row cell (1 to 7) showing a day above 7 is from the previous month, and a cell
        ' from 29 on showing 14 or less is from the next. Example: cell 3 showing 30 gives m - 1,
        ' and DateSerial turns month 0 or 13 into a month of the adjacent year.
        If (i日付 <= 7 And 7 < i月) Then
            m = m - 1
        ElseIf (29 <= i日付 And i月 <= 14) Then
            m = m + 1
        End If
        dte = DateSerial(Year(Me._Myデフォルト年月), m, fc.ToInt(btn._My文字列, False))
        ' In single-select mode a day not yet selected becomes the only selected day, and
        ' assigning the list pushes that to the cells and repaints them. Clicking a day that is
        ' already selected changes nothing here.
        If Not Me._MyIs日付複数選択可 Then
            If Not mDayList(i月) Then
                For i As Integer = 1 To 31
                    If i月 <> i Then
                        mDayList(i) = False
                    End If
                Next
                mDayList(i月) = True
                Me._My選択日リスト = mDayList
            End If
        End If
        ' The host receives the list from the getter, which rebuilds it from the cells' current
        ' selection.
        RaiseEvent _MyClick(Me, dte, Me._My選択日リスト)

        ' Clicking a spill-over cell switches the calendar to that month and day after the host
        ' has seen the click, which reruns makeDayInf.
        If (fc.d日付関係.西暦YM_Int(dte)) <> (fc.d日付関係.西暦YM_Int(Me._Myデフォルト年月)) Then
            Me._Myデフォルト年月 = fc.d日付関係.月初(dte)
            Me._Myデフォルト日付 = fc.d日付関係.日付D_Int(dte)
        End If

    End Sub

    Private Sub MyButton1_MyAfterPaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByVal g3dList As Collection) Handles MyButton1._MyPainted

        ' Nothing is relayed or drawn when the paint data collection is Nothing or empty.
        If Not g3dList Is Nothing AndAlso g3dList.Count > 0 Then
            Dim d As xData.g3D_Data = CType(g3dList(1), xData.g3D_Data)
            ' The cell's date is the grid start plus the cell number minus 1, so cell 1 is
            ' m表示開始年月日 itself.
            Dim dte As Date = Me._My表示開始年月日.AddDays(fc.ToInt(Mid(sender.Name, Len(mPicDateName) + 1), False) - 1)
            RaiseEvent _MyPainted(sender, g, Status, dte)
            If Me._MyIsExtraデータ表示 = True Then
                Dim iCount As Integer = CInt(DateDiff(DateInterval.Day, Me._My表示開始年月日, dte))
                ' iCount is the cell number minus 1 (0 to 41 for cells 1 to 42), so slot iCount +
                ' 1 matches the slot _MyExtra表示データ設定 used for the same date.
                If 0 <= iCount AndAlso iCount < mExtra表示データ.Length Then
                    fc.gグラフィック関係.draw文字列(g, 0, 0, mExtra表示データ(iCount + 1), mExtra表示データ色(iCount + 1), mExtra表示データフォント名(iCount + 1), mExtra表示データフォントサイズ(iCount + 1), False)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' This handler and the next relay the cell's by-reference arguments, so changes the host makes
    ''' to g3dList or IsNoDisp reach the cell.
    ''' </summary>
    Private Sub MyButton1_MyPaint直前のリスト(ByVal sender As MyButton, ByVal Status As en.ボタン_表示状態, ByRef g3dList As Collection) Handles MyButton1._MyPaint直前のリスト
        RaiseEvent _MyPaint直前のリスト(sender, Status, g3dList)
    End Sub


    Private Sub MyButton1_MyBeforePaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyButton1._MyPainting
        RaiseEvent _MyPainting(sender, g, Status, IsNoDisp, g3dList)
    End Sub

    Private Sub CloseButton_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton._MyClick
        Dim btn As MyButton = CType(sender, MyButton)

        RaiseEvent MyClose(btn)
    End Sub
#End Region

    ''' <summary>
    ''' Lookup from day of month (1 to 31) to the cell showing it, for the shown month only;
    ''' spill-over cells are not in it.
    ''' </summary>
    Private mDayButtonList() As MyButton

    ''' <summary>
    ''' Selected flags by day of month, with index 0 unused. Clicks use it as a working buffer, and
    ''' the _My選択日リスト getter refills and returns this same array.
    ''' </summary>
    Private mDayList(31) As Boolean

    ''' <summary>
    ''' Reading rebuilds the flags from the cells' selection, leaving days with no cell False.
    ''' Writing needs an array indexed up to 31: each existing cell gets the selection and uses its
    ''' selected or normal face as its disabled face, then repaints. Days with no cell are skipped.
    ''' </summary>
    Public Property _My選択日リスト() As Boolean()
        Get
            For id As Integer = 1 To 31
                mDayList(id) = False
            Next
            For id As Integer = 1 To 31
                If mDayButtonList(id) Is Nothing Then
                    Continue For
                End If
                mDayList(id) = mDayButtonList(id)._MyIs選択状態
            Next

            Return mDayList
        End Get
        Set(value As Boolean())
            For id As Integer = 1 To 31
                If mDayButtonList(id) Is Nothing Then Continue For
                With mDayButtonList(id)
                    ._MyIs選択状態 = value(id)
                    If ._MyIs選択状態 Then
                        ._My無効_表面色 = ._My選択中_表面色
                    Else
                        ._My無効_表面色 = ._My通常_表面色
                    End If
                    .Refresh()
                End With
            Next
        End Set

    End Property
    Private Sub MyCalendar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' On load the two show flags are combined with the fixed-month flag; the constructor set
        ' visibility from the fixed-month flag alone.
        PrevMonth.Visible = Not (_MyIs月固定) AndAlso Me.mIs前月_前年ボタン表示
        PrevYear.Visible = Not (_MyIs月固定) AndAlso Me.mIs前月_前年ボタン表示
        NextMonth.Visible = Not (_MyIs月固定) AndAlso Me.mIs次月_翌年ボタン表示
        NextYear.Visible = Not (_MyIs月固定) AndAlso Me.mIs次月_翌年ボタン表示

    End Sub


    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        If Me.mFaceColor.Equals(Color.Empty) Then
            Me.mFaceColor = Color.White
            Me.mBrightShadowColor = Me.mFaceColor
            Me.mDarkShadowColor = Me.mFaceColor

        End If

        If Me.mDisableFaceColor.Equals(Color.Empty) Then
            Me.mDisableFaceColor = Color.White
            Me.mDisableBrightShadowColor = Me.mDisableFaceColor
            Me.mDisableDarkShadowColor = Me.mDisableFaceColor
        End If
        If Me.mTextFont Is Nothing Then
            Me.mTextFont = fc.gグラフィック関係.drawフォント作成("Times New Roman", 10, True)
        End If

        ' MyButton1 is cell 1. Its size uses the same formulas as paintBase and repositioning, and
        ' the 41 cells created below copy its size.
        With Me.MyButton1
            .Top = Me.mTopPicDate
            .Width = CInt((Me.Panel1.Width - (Me.mFrameSize * 2 + 1 + 1)) / 7)
            .Left = Me.mFrameSize + 1
            .Height = CInt((Me.Panel1.Height - (Me.mFrameSize * 2 + 1 + 1 + mTopPicDate)) / 6)

            Dim btn As MyButton
            Dim top As Integer
            For i As Integer = 1 To 6

                top = Me.MyButton1.Top

                If i > 1 Then
                    top = top + Me.MyButton1.Height

                End If
                For ii As Integer = 0 To 6
                    If i = 1 And ii = 0 Then
                        btn = Me.MyButton1
                    Else
                        ' Each new cell is hooked to the handlers MyButton1 reaches through
                        ' Handles, so clicks and paints of all 42 cells go through one set of
                        ' procedures.
                        btn = New MyButton
                        AddHandler btn._MyPainted, AddressOf MyButton1_MyAfterPaint
                        AddHandler btn._MyPaint直前のリスト, AddressOf MyButton1_MyPaint直前のリスト

                        AddHandler btn._MyPainting, AddressOf MyButton1_MyBeforePaint
                        AddHandler btn._MyClicking, AddressOf MyButton1_MyClicking

                        AddHandler btn._MyClick, AddressOf MyButton1_MyClick
                        AddHandler btn._MyUnClick, AddressOf MyButton1_MyUnClick

                        AddHandler btn._MyDoubleClick, AddressOf MyButton1_MyDoubleClick
                        Me.Panel1.Controls.Add(btn)

                        ' Names run MyButton2 to MyButton42 row by row: row i and column ii give
                        ' (i - 1) * 7 + ii + 1.
                        btn.Name = mPicDateName & ((i - 1) * 7 + (ii + 1))

                        ' makeDayInf switches in-month cells to toggle behaviour; a spill-over
                        ' cell keeps the type it last had.
                        btn._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作

                        btn.Top = .Top + ((i - 1) * .Height)
                        btn.Width = .Width
                        btn.Height = .Height
                        btn.Left = .Left + ((ii - 0) * .Width)

                    End If
                    ' The column index decides the weekday text colour.
                    Call setDayColor(btn, ii)
                Next

            Next

            ' Maps dates once the grid exists, for the default month (today unless changed).
            Call makeDayInf()
        End With
        Me.PrevMonth.Visible = Not (_MyIs月固定)
        Me.NextMonth.Visible = Not (_MyIs月固定)
        Me.PrevYear.Visible = Not (_MyIs月固定)
        Me.NextYear.Visible = Not (_MyIs月固定)
    End Sub
    ''' <summary>
    ''' Copies the calendar's colour set into one cell: normal text is red in column 0, blue in
    ''' column 6 and black otherwise. Disabled cells get the normal face and the normal border
    ''' colours with their corners swapped.
    ''' </summary>
    Private Sub setDayColor(ByVal btn As MyButton, ByVal weekday As Integer)

        If weekday = 0 Then
            btn._My通常_文字色 = Color.Red
        ElseIf weekday = 6 Then
            btn._My通常_文字色 = Color.Blue
        Else
            btn._My通常_文字色 = Color.Black
        End If

        btn._My通常_表面色 = Me._My通常_表面色
        btn._My通常_左上枠色 = Me._My通常_左上枠色
        btn._My通常_右下枠色 = Me._My通常_右下枠色

        btn._My選択中_文字色 = Me._My選択中_文字色
        btn._My選択中_表面色 = Me._My選択中_表面色
        btn._My選択中_左上枠色 = Me._My選択中_左上枠色
        btn._My選択中_右下枠色 = Me._My選択中_右下枠色

        btn._Myフォーカス_文字色 = Me._Myフォーカス_文字色
        btn._Myフォーカス_表面色 = Me._Myフォーカス_表面色
        btn._Myフォーカス_右下枠色 = Me._Myフォーカス_右下枠色
        btn._Myフォーカス_左上枠色 = Me._Myフォーカス_左上枠色

        btn._My無効_文字色 = Me._My無効_文字色
        btn._My無効_表面色 = Me._My通常_表面色
        btn._My無効_右下枠色 = Me._My通常_左上枠色
        btn._My無効_左上枠色 = Me._My通常_右下枠色

    End Sub


End Class
