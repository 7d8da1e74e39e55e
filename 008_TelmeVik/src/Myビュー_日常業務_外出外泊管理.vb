''' <summary>
''' Draws a one-month occupancy grid in which each row is one bed and each of 31 fixed-width columns
''' is one day, with floor, room and bed headings on the left and a day/weekday gauge on top. The
''' caller supplies beds through Items, which are sorted and then filtered into 表示用_Items by the
''' public 絞込み_ fields, and outings through Items_外出外泊, while 対象日 picks the month shown. The paint
''' handlers map screen row i to 表示用_Items(VScrollBar1.Value + i), and the hit tests find and
''' find_外出外泊スケジュール use the same day and hour arithmetic as painting, so a click lands on the block
''' that was drawn there. Mouse handlers keep the hovered day and row in mEvent日付 and mEvent行Idx,
''' keep selections in mSelectedスケジュール and the Is選択枠表示 flags, and raise the public events. Filter
''' fields take effect only when Items is assigned or Refresh is called.
''' </summary>
Public Class Myビュー_日常業務_外出外泊管理

    ''' <summary>
    ''' 行idx is an index into Items, the unfiltered sorted list, and not into 表示用_Items; 日付 is the
    ''' day of the month under the pointer.
    ''' </summary>
    Public Event _Myビュー背景DoubleClick(ByVal 行idx As Integer, ByVal 日付 As Integer)
    Public Event _My予約情報DoubleClick(ByVal sender As Myビュー_日常業務_外出外泊管理, ByVal Selected予約スケジュール As cデータ_予約情報)
    ''' <summary>
    ''' Raised from MouseDown when the press lands on an outing block, after only that block has
    ''' been given Is選択枠表示 and the grid has been repainted; the DoubleClick variant is raised the
    ''' same way from MouseDoubleClick.
    ''' </summary>
    Public Event _My外出外泊Click(ByVal sender As Myビュー_日常業務_外出外泊管理, ByVal Selected外出外泊スケジュール As cデータ_外出外泊)
    Public Event _My外出外泊DoubleClick(ByVal sender As Myビュー_日常業務_外出外泊管理, ByVal Selected外出外泊スケジュール As cデータ_外出外泊)

    ''' <summary>
    ''' The full bed list as last assigned; it is the same list object the caller passed in, so
    ''' sorting it reorders the caller's list.
    ''' </summary>
    Private mItems As List(Of Myビュー_部屋情報_Data)
    ''' <summary>
    ''' Empty turns the floor filter off; otherwise it must equal 建物情報 &amp; vbTab &amp; フロア, the
    ''' same key that Makeフロア情報リスト puts after the vbCr of each combo entry.
    ''' </summary>
    Public 絞込み_フロア情報 As String = ""
    ''' <summary>
    ''' Number of consecutive days, starting at 対象日, on which a bed must have no reservation to stay
    ''' visible; 0 turns this filter off.
    ''' </summary>
    Public 絞込み_期間 As Integer = 0
    ''' <summary>
    ''' 未定義 turns the gender filter off; any other value keeps only beds whose room is fully
    ''' occupied on 対象日 by reservations of that gender.
    ''' </summary>
    Public 絞込み_性別 As en.部屋情報_性別 = en.部屋情報_性別.未定義
    ''' <summary>
    ''' Compared with the YomiIndex of each reservation's user; 0 turns this filter off.
    ''' </summary>
    Public 絞込み_よみ As Integer = 0
    ''' <summary>
    ''' The filtered rows that painting, hit testing and scrolling index into; it stays Nothing
    ''' until Items or 表示用_Items is assigned.
    ''' </summary>
    Private m表示用_Items As List(Of Myビュー_部屋情報_Data)
    Private m対象日 As Date
    Private mビュー_開始時間 As Integer = 0
    ''' <summary>
    ''' Pixel width of one day column, set in the constructor from m1日当りのドット数 so that day columns
    ''' and bar positions agree.
    ''' </summary>
    Private mDayWidth As Integer = 0
    ''' <summary>
    ''' Pixel height of one bed row; every Y coordinate becomes a row by Fix(Y / 17).
    ''' </summary>
    Private mDayHeight As Integer = 17
    ''' <summary>
    ''' Rows visible at once; it sets the control height and the scroll bar's LargeChange.
    ''' </summary>
    Private m表示部屋数 As Integer = 15
    ''' <summary>
    ''' Pixels per day as a Double so that the hour-based layout can work in fractions of a day (21
    ''' / 24 = 0.875 px per hour).
    ''' </summary>
    Private m1日当りのドット数 As Double
    Private m見出し_フロアWidth As Integer = 50
    ''' <summary>
    ''' Starts at 80 but the room pass of the heading paint sets it to 120, so the bed column and
    ''' the tooltip threshold move once the first paint has run.
    ''' </summary>
    Private m見出し_部屋Width As Integer = 80
    Private mSelectedスケジュール As cデータ_予約情報
    Private mSelected利用者 As String
    Private mItems_外出外泊 As List(Of cデータ_外出外泊)
    Private m表示用Items_外出外泊 As List(Of cデータ_外出外泊)
    Private mSelected外出外泊 As cデータ_外出外泊
    ''' <summary>
    ''' Day of month under the pointer in the schedule picture, 0 when the pointer is outside it;
    ''' the gauge highlights this column.
    ''' </summary>
    Private mEvent日付 As Integer = 0
    ''' <summary>
    ''' Index into 表示用_Items of the hovered row, -1 when none; the bed heading of this row is drawn
    ''' highlighted.
    ''' </summary>
    Private mEvent行Idx As Integer = -1
    ''' <summary>
    ''' Last pointer position at which a tooltip was shown, so MouseMove shows the tooltip again
    ''' only when the pointer really moves.
    ''' </summary>
    Private m部屋ToolTipX As Integer = 0
    Private m部屋ToolTipY As Integer = 0
    Private mスケジュールToolTipX As Integer = 0
    Private mスケジュールToolTipY As Integer = 0

    Public Property Items() As List(Of Myビュー_部屋情報_Data)
        Get
            ' In the designer no data exists, so the getter returns Nothing there and the paint
            ' handlers bail out early.
            If fc._Isデザインモード() Then
                Return Nothing
            Else
                If mItems Is Nothing Then mItems = New List(Of Myビュー_部屋情報_Data)
                Return mItems
            End If
        End Get
        Set(ByVal value As List(Of Myビュー_部屋情報_Data))
            If fc._Isデザインモード() Then Exit Property

            ' Keeps mItems non-Nothing so the Count comparison below works on the first
            ' assignment.
            If mItems Is Nothing Then mItems = New List(Of Myビュー_部屋情報_Data)
            ' A Nothing value leaves the current rows and scroll position as they were.
            If value Is Nothing Then Exit Property

            ' A new data set clears both the user and the reservation selection, since the old
            ' objects may no longer be shown.
            Click利用者 = ""
            Clickスケジュール = Nothing
            ' The scroll bar is reset only when the row count changes; a reload with the same
            ' count keeps the current scroll position.
            If value.Count <> mItems.Count Then
                mItems = New List(Of Myビュー_部屋情報_Data)
                With VScrollBar1
                    .Value = 0
                    .LargeChange = m表示部屋数
                    ' Maximum is the last row index, kept at Minimum or above for an empty list;
                    ' with 20 beds Maximum is 19 and LargeChange 15, so the bar is enabled, while
                    ' with 10 beds Maximum 9 is below 15 and it is disabled.
                    .Maximum = Math.Max(.Minimum, value.Count - 1)
                    .Enabled = .LargeChange <= .Maximum
                End With
            End If
            mItems = value
            ' Sorting in place orders rows by building, floor, room and code, which the heading
            ' paint needs because it merges consecutive rows with equal keys into one button;
            ' assigning 表示用_Items next reruns the filter.
            mItems.Sort(New sort部屋情報Data)
            表示用_Items = mItems
        End Set
    End Property

    Public Property 表示用_Items() As List(Of Myビュー_部屋情報_Data)
        Get
            If fc._Isデザインモード() Then
                Return Nothing
            Else
                Return m表示用_Items
            End If
        End Get
        Set(ByVal value As List(Of Myビュー_部屋情報_Data))
            ' Nothing is ignored and the previous filtered list stays on screen.
            If value Is Nothing Then Exit Property

            m表示用_Items = New List(Of Myビュー_部屋情報_Data)
            For Each s As Myビュー_部屋情報_Data In value
                ' When every filter is at its off value each row passes unchanged; otherwise the
                ' filters below run in order and a row must pass all of them.
                If "" = 絞込み_フロア情報 AndAlso 0 = 絞込み_期間 AndAlso 絞込み_性別 = en.部屋情報_性別.未定義 AndAlso 絞込み_よみ = 0 Then
                    m表示用_Items.Add(s)
                Else
                    ' A row passes when any of its reservations belongs to a user whose YomiIndex
                    ' matches; a bed with no reservations is dropped by this filter.
                    If 0 < 絞込み_よみ Then
                        Dim isFind As Boolean = False
                        For Each s2 As cデータ_予約情報 In s.予約情報リスト
                            Dim i利用者 As cCashRiyosya = mCashManager.Get利用者情報(s2.FK_利用者)
                            If i利用者.YomiIndex = 絞込み_よみ Then
                                isFind = True
                                Exit For
                            End If
                        Next
                        If Not isFind Then Continue For
                    End If

                    ' The row's own building and floor are joined with a tab in the same way as
                    ' the filter key, so one floor is kept.
                    If "" <> 絞込み_フロア情報 AndAlso s.建物情報 & vbTab & s.フロア <> 絞込み_フロア情報 Then Continue For

                    Dim is対象 As Boolean = False
                    ' For 期間 = 3 the bed is checked on 対象日, 対象日+1 and 対象日+2, and any reservation
                    ' on one of those days drops it; each call passes a one-element list so
                    ' Get予約情報 searches only this bed.
                    If 0 < 絞込み_期間 Then
                        is対象 = True
                        For i As Integer = 0 To 絞込み_期間 - 1
                            Dim target日付 As Date = DateAdd(DateInterval.Day, i, 対象日)
                            Dim iリスト As New List(Of Myビュー_部屋情報_Data)
                            iリスト.Add(s)
                            If s.Get予約情報(iリスト, s.コード, target日付) IsNot Nothing Then
                                is対象 = False
                                Exit For
                            End If
                        Next
                        If Not is対象 Then Continue For
                    End If

                    is対象 = False
                    ' Every row of value in the same building, floor and room is checked, the
                    ' current row included; one bed of the room with no reservation on 対象日, or
                    ' with a reservation of another gender, drops the row, so a bed passes only
                    ' when its whole room is occupied by that gender on that day.
                    If 絞込み_性別 <> en.部屋情報_性別.未定義 Then
                        is対象 = True
                        For Each s2 As Myビュー_部屋情報_Data In value
                            If s.建物情報 = s2.建物情報 AndAlso s.フロア = s2.フロア AndAlso s.部屋 = s2.部屋 Then
                                Dim iリスト As New List(Of Myビュー_部屋情報_Data)
                                iリスト.Add(s2)
                                Dim i予約情報 As cデータ_予約情報 = iリスト(0).Get予約情報(iリスト, iリスト(0).コード, 対象日)
                                If i予約情報 IsNot Nothing AndAlso i予約情報.en性別 <> 絞込み_性別 Then
                                    is対象 = False
                                    Exit For
                                End If
                                If i予約情報 Is Nothing Then
                                    is対象 = False
                                    Exit For
                                End If
                            End If
                        Next
                        If Not is対象 Then Continue For
                    End If

                    m表示用_Items.Add(s)
                End If
            Next
        End Set
    End Property

    ''' <summary>
    ''' Shadows hides Control.Refresh, so only calls made through this type reach it; it reapplies
    ''' the filters to Items and repaints the gauge, the headings and the grid.
    ''' </summary>
    Public Shadows Sub Refresh()
        表示用_Items = Items
        picゲージ.Refresh()
        pic見出し1.Refresh()
        picスケジュール1.Refresh()
    End Sub

    Public Property 対象日() As Date
        Get
            Return m対象日
        End Get
        Set(ByVal value As Date)
            ' The value is turned into a string by 西暦YMD and parsed back by CDate before storing,
            ' so the stored date is whatever that string yields.
            m対象日 = CDate(fc.d日付関係.西暦YMD(value))
            ' The time-axis marker is positioned from 当日 and not from the new value, so it is
            ' hidden whenever 対象日 lies in another month.
            Set時間軸(fc.d日付関係.当日())
        End Set
    End Property

    Public ReadOnly Property _Myビュー開始時間() As Integer
        Get
            Return mビュー_開始時間
        End Get
    End Property

    Public Property Clickスケジュール() As cデータ_予約情報
        Get
            Return mSelectedスケジュール
        End Get
        Set(ByVal value As cデータ_予約情報)
            mSelectedスケジュール = value
        End Set
    End Property

    Public Property Click利用者() As String
        Get
            Return mSelected利用者
        End Get
        Set(ByVal value As String)
            mSelected利用者 = value
        End Set
    End Property

    Public Property Items_外出外泊() As List(Of cデータ_外出外泊)
        Get
            Return mItems_外出外泊
        End Get
        Set(ByVal value As List(Of cデータ_外出外泊))
            ' A Nothing list is replaced by an empty one, and the display list is set to the same
            ' object, so later paints and hit tests can enumerate it.
            If value Is Nothing Then
                mItems_外出外泊 = New List(Of cデータ_外出外泊)
                m表示用Items_外出外泊 = mItems_外出外泊
            Else
                mItems_外出外泊 = value
                m表示用Items_外出外泊 = mItems_外出外泊
            End If
        End Set
    End Property

    Public Property 表示用Items_外出外泊() As List(Of cデータ_外出外泊)
        Get
            Return m表示用Items_外出外泊
        End Get
        Set(ByVal value As List(Of cデータ_外出外泊))
            ' Assigned as given, with no filtering; setting Items_外出外泊 afterwards overwrites it
            ' again.
            m表示用Items_外出外泊 = value
        End Set
    End Property

    Public Property Click外出外泊() As cデータ_外出外泊
        Get
            Return mSelected外出外泊
        End Get
        Set(ByVal value As cデータ_外出外泊)
            mSelected外出外泊 = value
        End Set
    End Property

    Public ReadOnly Property _MyEvent日付() As Integer
        Get
            Return mEvent日付
        End Get
    End Property

    Public ReadOnly Property Colorフロア文字色() As Color
        Get
            ' Each color property returns White in the designer so that no configuration or data
            ' access happens there.
            If fc._Isデザインモード() Then Return Color.White Else Return Color.Black
        End Get
    End Property
    Public ReadOnly Property Colorフロア表面色() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White Else Return Color.FromArgb(230, 230, 230)
        End Get
    End Property
    Public ReadOnly Property Colorフロア明影色() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White Else Return Color.FromArgb(255, 255, 255)
        End Get
    End Property
    Public ReadOnly Property Colorフロア暗影色() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White Else Return Color.FromArgb(153, 153, 153)
        End Get
    End Property

    ''' <summary>
    ''' Being the Default property, it lets callers write view(性別) to get this color; the argument
    ''' does not change the result.
    ''' </summary>
    Default Public ReadOnly Property Color部屋文字色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード() Then Return Color.White Else Return Color.Black
        End Get
    End Property
    Public ReadOnly Property Color部屋表面色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            Else
                ' Read from color.ini, section V4空床管理, with the enum member name of 性別 as key
                ' suffix; an empty result falls back to the built-in RGB string.
                Dim iColor As String = PropIni.GetString("V4空床管理", "部屋表面色_" & 性別.ToString, "color.ini")
                If "" = iColor Then iColor = "164,203,247"
                Return PropIni.ToRGB(iColor, 255)
            End If
        End Get
    End Property
    Public ReadOnly Property Color部屋明影色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            Else
                Dim iColor As String = PropIni.GetString("V4空床管理", "部屋明影色_" & 性別.ToString, "color.ini")
                If "" = iColor Then iColor = "205,253,255"
                Return PropIni.ToRGB(iColor, 255)
            End If
        End Get
    End Property
    Public ReadOnly Property Color部屋暗影色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            Else
                Dim iColor As String = PropIni.GetString("V4空床管理", "部屋暗影色_" & 性別.ToString, "color.ini")
                If "" = iColor Then iColor = "123,152,185"
                Return PropIni.ToRGB(iColor, 255)
            End If
        End Get
    End Property

    Public ReadOnly Property Colorベッド文字色() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White Else Return Color.Black
        End Get
    End Property
    Public ReadOnly Property Colorベッド表面色() As Color
        Get
            ' Bed buttons share the floor button colors, so changing a floor color also changes
            ' bed headings.
            If fc._Isデザインモード() Then Return Color.White Else Return Colorフロア表面色
        End Get
    End Property
    Public ReadOnly Property Colorベッド明影色() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White Else Return Colorフロア明影色
        End Get
    End Property
    Public ReadOnly Property Colorベッド暗影色() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White Else Return Colorフロア暗影色
        End Get
    End Property

    Public Function Colorスケジュール文字色(ByVal is予約確定 As Boolean, ByVal 性別 As en.部屋情報_性別) As Color
        ' Text color of reservation bars is the same for every state and gender.
        Return Color.Black
    End Function
    Public Function Colorスケジュール表面色(ByVal is予約確定 As Boolean, ByVal 性別 As en.部屋情報_性別) As Color
        Dim iColor As String
        Dim iKey As String = "スケジュール"
        ' The key prefix depends on confirmation: a confirmed 男性 reservation reads スケジュール表面色_男性,
        ' an unconfirmed one reads 予約中表面色_男性.
        If Not is予約確定 Then iKey = "予約中"
        iColor = PropIni.GetString("V4空床管理", iKey & "表面色_" & 性別.ToString, "color.ini")
        If "" = iColor Then iColor = "164,203,247"
        Return PropIni.ToRGB(iColor, 255)
    End Function
    Public Function Colorスケジュール明影色(ByVal is予約確定 As Boolean, ByVal 性別 As en.部屋情報_性別) As Color
        Dim iColor As String
        Dim iKey As String = "スケジュール"
        If Not is予約確定 Then iKey = "予約中"
        iColor = PropIni.GetString("V4空床管理", iKey & "明影色_" & 性別.ToString, "color.ini")
        If "" = iColor Then iColor = "205,253,255"
        Return PropIni.ToRGB(iColor, 255)
    End Function
    Public Function Colorスケジュール暗影色(ByVal is予約確定 As Boolean, ByVal 性別 As en.部屋情報_性別) As Color
        Dim iColor As String
        Dim iKey As String = "スケジュール"
        If Not is予約確定 Then iKey = "予約中"
        iColor = PropIni.GetString("V4空床管理", iKey & "暗影色_" & 性別.ToString, "color.ini")
        If "" = iColor Then iColor = "123,152,185"
        Return PropIni.ToRGB(iColor, 255)
    End Function

    Public Sub New()
        InitializeComponent()

        ' 21 pixels per day makes 31 days 651 pixels wide, which is exactly the width picスケジュール1
        ' gets below.
        m1日当りのドット数 = 21
        mDayWidth = CInt(m1日当りのドット数)

        Dim iHeight As Integer
        Dim iWidth As Integer
        Dim i見出しWidth As Integer = 245
        ' Total width is 21 × 31 + 245 + the scroll bar width: the heading strip, the 31-day grid
        ' and the bar side by side.
        iWidth = mDayWidth * 31 + i見出しWidth + VScrollBar1.Width
        With picゲージ
            .Left = 0
            .Width = iWidth
            .Top = 0
            .Height = 38
            .BackColor = Color.FromArgb(215, 215, 215)
        End With
        ' 17 × 15 + 38 = 293 pixels: fifteen bed rows under the 38-pixel gauge.
        iHeight = mDayHeight * m表示部屋数 + picゲージ.Height
        With Me
            .Width = iWidth
            .Height = iHeight
            .BackColor = Color.FromArgb(215, 215, 215)
        End With
        With Panel1
            .Left = 0
            .Width = iWidth
            .Top = picゲージ.Height
            .Height = iHeight - .Top
            .BackColor = Color.FromArgb(215, 215, 215)
        End With
        With pic見出し1
            .Left = 0
            .Top = 0
            .Height = Panel1.Height
            .Width = i見出しWidth
            .BackColor = Color.FromArgb(215, 215, 215)
        End With
        With picスケジュール1
            .Left = pic見出し1.Width
            .Top = pic見出し1.Top
            .Width = iWidth - .Left - VScrollBar1.Width
            .Height = pic見出し1.Height
        End With
        With VScrollBar1
            .Left = Panel1.Width - VScrollBar1.Width
            .Top = pic見出し1.Top
            .Height = picスケジュール1.Height
            .Value = 0
            .Minimum = 0
            ' Until Items is assigned LargeChange is Fix(15 / 2) = 7 and the bar is disabled; the
            ' Items setter replaces both.
            .LargeChange = CInt(Fix(m表示部屋数 / 2))
            .SmallChange = 1
            .Enabled = False
        End With

        ' Assigning the property instead of the field also runs Set時間軸 and normalizes the date.
        If fc._Isデザインモード() Then
            対象日 = Now
        Else
            対象日 = fc.d日付関係.当日()
        End If
    End Sub

    Private Sub Myビュー_日常業務デイ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub picゲージ_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picゲージ.Paint
        Dim g As Graphics = e.Graphics
        Dim iX As Integer = 0
        Dim iY As Integer = 7
        Dim i対象日 As Date = 対象日
        ' Loops only to the last day of 対象日's month, so a 30-day month leaves the 31st column of
        ' the grid without a label.
        For i As Integer = 1 To fc.d日付関係.日付D_Int(fc.d日付関係.月末(i対象日))
            Dim i日 As Integer = i
            ' Centers a label in its column: for day 1 the X is 245 + 0 + Fix(11 / 2) + 3 = 253,
            ' measured from the control's left edge because the gauge spans the headings too.
            iX = picスケジュール1.Left + (i - 1) * mDayWidth + CInt(Fix((mDayWidth - 10) / 2)) + 3

            Dim iColor As Color = Color.White
            ' The hovered day is filled White and 対象日's own day a lighter gray; when they are the
            ' same day the hover color wins.
            If i = mEvent日付 OrElse i = fc.d日付関係.日付D_Int(i対象日) Then
                If i <> mEvent日付 Then iColor = Color.FromArgb(240, 240, 240)
                Dim iLeft As Integer = picスケジュール1.Left + (i - 1) * mDayWidth
                fc.gグラフィック関係.draw四角形_塗りつぶし(g, iLeft, 4, iLeft + mDayWidth - 1, picゲージ.Height - 1, iColor, iColor, 1)
            End If

            Dim str As String = " " & CStr(i日)
            iColor = Color.Black
            ' Only the last two characters of " " & day are drawn, so day 5 becomes " 5" and day
            ' 12 stays "12", right-aligning the numbers.
            fc.gグラフィック関係.draw文字列(g, iX - 5, iY, Mid(str, Len(str) - 2 + 1), iColor)

            iColor = Color.Black
            ' The first character of the weekday name decides the color, 土 and 日 getting their own
            ' colors and all other days black.
            Dim i曜日 As String = Mid(fc.d日付関係.曜日_String(DateSerial(Year(i対象日), Month(i対象日), i)), 1, 1)
            If "土" = i曜日 Then
                iColor = Color.Blue
            ElseIf "日" = i曜日 Then
                iColor = Color.FromArgb(192, 0, 0)
            End If
            Dim iOffset As Integer = 0
            ' Single-digit days shift the weekday glyph right by 2 pixels to stay under the
            ' narrower number.
            If i < 10 Then iOffset = 2
            fc.gグラフィック関係.draw文字列(g, iX - 5 + iOffset, iY + 14, i曜日, iColor)
        Next
    End Sub

    Private Sub pic部屋1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ToolTip1.Hide(pic見出し1)
    End Sub

    Private Sub pic部屋1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic見出し1.MouseMove
        Dim idx As Integer
        ' Row index from Y: Y = 40 gives Fix(40 / 17) = 2, so the bed at VScrollBar1.Value + 2.
        Dim iRow As Integer = CInt(Fix(e.Y / mDayHeight))
        idx = VScrollBar1.Value + iRow
        ' The full bed name is shown only over the bed column, right of floor and room; the
        ' threshold is 130 pixels before the first heading paint and 170 after it, because that
        ' paint widens the room column.
        If 0 > idx OrElse idx >= 表示用_Items.Count OrElse e.X <= m見出し_フロアWidth + m見出し_部屋Width Then
            m部屋ToolTipX = 0
            ToolTip1.Hide(pic見出し1)
            Return
        End If

        pic見出し1.Focus()
        ' Repeated MouseMove events at the same point would otherwise show the tooltip again and
        ' make it flicker.
        If e.X <> m部屋ToolTipX OrElse e.Y <> m部屋ToolTipY Then
            m部屋ToolTipX = e.X
            m部屋ToolTipY = e.Y
            Dim str As String = ""
            With 表示用_Items(idx)
                str = .ベッド名称
            End With
            ToolTip1.Show(str, pic見出し1, e.X + 5, e.Y + 10)
        End If
    End Sub

    Private Sub pic部屋1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic見出し1.Paint
        If fc._Isデザインモード() Then Exit Sub
        ' Before any Items assignment there are no rows to draw, and the whole heading strip stays
        ' at its back color.
        If 表示用_Items Is Nothing Then Exit Sub

        Dim g As Graphics = e.Graphics
        ' A new font is made per paint and disposed at the end, so nothing is held between paints.
        Dim iFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        Dim iHeight As Integer
        Dim i性別 As en.部屋情報_性別
        Dim iTop As Integer
        Dim iWidth As Integer
        ' vbTab marks no open group yet; it cannot equal a real key in the floor pass, and the key
        ' is reset to it before each pass.
        Dim iKey As String = vbTab

        'フロア
        iTop = 0
        iHeight = 0
        i性別 = en.部屋情報_性別.未定義
        ' The loop runs one step past the last visible row so that the final group is closed and
        ' drawn by the flush branch.
        For i As Integer = 0 To m表示部屋数
            Dim idx As Integer = VScrollBar1.Value + i
            ' A group is closed when the visible rows end, the list ends, or the building and
            ' floor key changes; rows 0 to 2 on one floor give iHeight 51 at i = 3, drawing Y 0 to
            ' 50 and starting the next group at 51.
            If i = m表示部屋数 OrElse 表示用_Items.Count <= idx OrElse (vbTab <> iKey AndAlso iKey <> 表示用_Items(idx).建物情報 & vbTab & 表示用_Items(idx).フロア) Then
                Dim i3D As New xData.g3D_Data
                i3D.Isグラデーション = False
                i3D.表面色 = Colorフロア表面色
                i3D.明影色 = Colorフロア明影色
                i3D.暗影色 = Colorフロア暗影色
                i3D.文字フォント = iFont
                i3D.文字色 = Colorフロア文字色
                i3D.文字表示位置 = en.表示位置.センタリング
                Dim iInfo() As String = Split(iKey, vbTab)
                ' The key is split back into building and floor to make the label from the
                ' building name, the floor and 階.
                i3D.文字列 = c登録_NewType_部屋情報画面.Get建物名称(iInfo(0)) & "" & iInfo(1) & "階"
                ' Each group after the first is pulled up one pixel so adjacent floor buttons
                ' share a border line; Max keeps the first at 0.
                fc.gグラフィック関係.draw3Dボタン(g, 0, Math.Max(0, iTop - 1), m見出し_フロアWidth + 0, iTop + iHeight - 1, i3D)
                iTop = i * mDayHeight - 0
                iHeight = 0
            End If
            If i = m表示部屋数 OrElse 表示用_Items.Count <= idx Then Exit For
            iKey = 表示用_Items(idx).建物情報 & vbTab & 表示用_Items(idx).フロア
            iHeight += mDayHeight
        Next

        '部屋
        iKey = vbTab
        iTop = 0
        iHeight = 0
        i性別 = en.部屋情報_性別.未定義
        For i As Integer = 0 To m表示部屋数
            Dim idx As Integer = VScrollBar1.Value + i
            ' Rooms are grouped by consecutive equal 部屋 values alone, which works because the rows
            ' are sorted by building and floor first.
            If i = m表示部屋数 OrElse 表示用_Items.Count <= idx OrElse (vbTab <> iKey AndAlso iKey <> 表示用_Items(idx).部屋) Then
                If 0 < iHeight Then
                    Dim i3D As New xData.g3D_Data
                    i3D.Isグラデーション = False
                    ' A room for which no reservation in the month was found is painted with the
                    ' 不明 colors.
                    If i性別 = en.部屋情報_性別.未定義 Then i性別 = en.部屋情報_性別.不明
                    i3D.表面色 = Color部屋表面色(i性別)
                    i3D.明影色 = Color部屋明影色(i性別)
                    i3D.暗影色 = Color部屋暗影色(i性別)
                    i3D.文字フォント = iFont
                    i3D.文字色 = Color部屋文字色(i性別)
                    i3D.文字表示位置 = en.表示位置.左寄せ
                    ' The room name gets a leading space and is cut to 16 half-width characters to
                    ' fit the fixed 120-pixel room column.
                    i3D.文字列 = " " & fc.s文字関係.Mid_半角文字数指定(iKey, 16, False)
                    m見出し_部屋Width = 120
                    fc.gグラフィック関係.draw3Dボタン(g, m見出し_フロアWidth + 1, iTop, m見出し_フロアWidth + m見出し_部屋Width + 0, iTop + iHeight - 1, i3D)
                End If
                iTop = i * mDayHeight
                iHeight = 0
                i性別 = en.部屋情報_性別.未定義
            End If
            If i = m表示部屋数 OrElse 表示用_Items.Count <= idx Then Exit For

            Dim iリスト As New List(Of Myビュー_部屋情報_Data)
            iリスト.Add(表示用_Items(idx))
            ' The gender of a room comes from the first reservation found, scanning days 1 to 31
            ' of 対象日's month bed by bed until one is found.
            If i性別 = en.部屋情報_性別.未定義 Then
                For iDay As Integer = 1 To 31
                    Dim target日付 As Date = DateSerial(Year(対象日), Month(対象日), iDay)
                    Dim i予約情報 As cデータ_予約情報 = iリスト(0).Get予約情報(iリスト, iリスト(0).コード, target日付)
                    If i予約情報 IsNot Nothing Then
                        i性別 = i予約情報.en性別
                        Exit For
                    End If
                Next
            End If
            ' Once a gender is known, every later bed of the group is scanned for a reservation of
            ' a different gender, which turns the room to 不明; 不明 then stays for the rest of the
            ' group.
            If i性別 = en.部屋情報_性別.男性 Then
                For iDay As Integer = 1 To 31
                    Dim target日付 As Date = DateSerial(Year(対象日), Month(対象日), iDay)
                    Dim i予約情報 As cデータ_予約情報 = iリスト(0).Get予約情報(iリスト, iリスト(0).コード, target日付)
                    If i予約情報 IsNot Nothing AndAlso i予約情報.en性別 <> en.部屋情報_性別.男性 Then
                        i性別 = en.部屋情報_性別.不明
                        Exit For
                    End If
                Next
            ElseIf i性別 = en.部屋情報_性別.女性 Then
                For iDay As Integer = 1 To 31
                    Dim target日付 As Date = DateSerial(Year(対象日), Month(対象日), iDay)
                    Dim i予約情報 As cデータ_予約情報 = iリスト(0).Get予約情報(iリスト, iリスト(0).コード, target日付)
                    If i予約情報 IsNot Nothing AndAlso i予約情報.en性別 <> en.部屋情報_性別.女性 Then
                        i性別 = en.部屋情報_性別.不明
                        Exit For
                    End If
                Next
            End If
            iKey = 表示用_Items(idx).部屋
            iHeight += mDayHeight
        Next

        'ベッド
        iWidth = pic見出し1.Width - (m見出し_フロアWidth + m見出し_部屋Width)
        iKey = vbTab
        iTop = 0
        iHeight = 0
        For i As Integer = 0 To m表示部屋数
            Dim idx As Integer = VScrollBar1.Value + i
            ' Each bed button is drawn one step late, when iHeight from the previous iteration is
            ' set, so the row being drawn is idx - 1.
            If 0 < iHeight Then
                Dim i3D As New xData.g3D_Data
                i3D.Isグラデーション = False
                i3D.表面色 = Colorベッド表面色
                ' The row under the pointer in the schedule grid is drawn in a light tint, linking
                ' the hovered bar to its bed heading.
                If idx - 1 = mEvent行Idx Then i3D.表面色 = Color.AliceBlue
                i3D.明影色 = Colorベッド明影色
                i3D.暗影色 = Colorベッド暗影色
                i3D.文字フォント = iFont
                i3D.文字色 = Colorベッド文字色
                i3D.文字表示位置 = en.表示位置.センタリング
                i3D.文字列 = iKey
                fc.gグラフィック関係.draw3Dボタン(g, m見出し_フロアWidth + m見出し_部屋Width + 1, iTop, m見出し_フロアWidth + m見出し_部屋Width + iWidth - 1, iTop + iHeight - 1, i3D)
            End If
            iTop = i * mDayHeight
            iHeight = 0
            If i = m表示部屋数 OrElse 表示用_Items.Count <= idx Then Exit For
            ' The bed name is cut to 11 half-width characters; the full name is available through
            ' the heading tooltip.
            iKey = fc.s文字関係.Mid_半角文字数指定(表示用_Items(idx).ベッド名称, 11, True)
            iHeight += mDayHeight
        Next

        '空行
        For i As Integer = 0 To m表示部屋数 - 1
            Dim idx As Integer = VScrollBar1.Value + i
            ' Rows beyond the list are drawn as flat blank buttons across the whole heading width,
            ' with the text color equal to the surface color.
            If 表示用_Items.Count <= idx Then
                Dim i3D As New xData.g3D_Data
                i3D.Isグラデーション = False
                i3D.表面色 = Colorベッド表面色
                i3D.明影色 = Colorベッド表面色
                i3D.暗影色 = Color.FromArgb(153, 153, 153)
                i3D.文字フォント = iFont
                i3D.文字色 = Colorベッド表面色
                i3D.文字表示位置 = en.表示位置.センタリング
                i3D.文字列 = ""
                fc.gグラフィック関係.draw3Dボタン(g, 0, mDayHeight * i + 0, pic見出し1.Width - 1, mDayHeight * i + mDayHeight - 1, i3D)
            End If
        Next
        iFont.Dispose()
    End Sub

    Private Sub picスケジュール1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseDoubleClick
        Dim idx As Integer
        Dim iRow As Integer = CInt(Fix(e.Y / mDayHeight))
        idx = VScrollBar1.Value + iRow

        ' Outings are tested first because their blocks are drawn over reservation bars.
        Dim i外出外泊 As cデータ_外出外泊 = find_外出外泊スケジュール(e.X, e.Y)
        If i外出外泊 IsNot Nothing Then
            For Each s As cデータ_外出外泊 In 表示用Items_外出外泊
                s.Is選択枠表示 = s.Equals(i外出外泊)
            Next
            picスケジュール1.Refresh()
            RaiseEvent _My外出外泊DoubleClick(Me, i外出外泊)
        Else
            ' mSelectedスケジュール was set by the MouseDown that comes before every double click, so it
            ' holds the bar under the pointer.
            If mSelectedスケジュール IsNot Nothing Then
                RaiseEvent _My予約情報DoubleClick(Me, mSelectedスケジュール)
            Else
                ' The empty-cell event needs a hovered row inside the filtered list and a day
                ' within the month; days past the month end, such as 31 in a 30-day month, raise
                ' nothing.
                If 0 <= mEvent行Idx AndAlso mEvent行Idx < 表示用_Items.Count AndAlso mEvent日付 <= fc.d日付関係.日付D_Int(fc.d日付関係.月末(対象日)) Then
                    ' The filtered row is mapped back to its index in Items by Equals, which is
                    ' the index the event reports.
                    For iRow = 0 To Items.Count - 1
                        If 表示用_Items(mEvent行Idx).Equals(Items(iRow)) Then
                            RaiseEvent _Myビュー背景DoubleClick(iRow, mEvent日付)
                            Exit For
                        End If
                    Next
                End If
            End If
        End If
    End Sub

    Private Sub picスケジュール1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picスケジュール1.MouseLeave
        ToolTip1.Hide(picスケジュール1)
        ' Clearing the hover state and repainting removes the day and row highlights the pointer
        ' left behind.
        mEvent日付 = 0
        mEvent行Idx = -1
        picゲージ.Refresh()
        pic見出し1.Refresh()
    End Sub

    Private Sub picスケジュール1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseDown
        ' A press on the grid clears the user selection and repaints the headings.
        mSelected利用者 = ""
        pic見出し1.Refresh()

        Dim iリスト As List(Of cデータ_予約情報)
        ' A press on an outing selects only that outing and leaves the reservation selection as it
        ' was.
        Dim i外出外泊 As cデータ_外出外泊 = find_外出外泊スケジュール(e.X, e.Y)
        If i外出外泊 IsNot Nothing Then
            For Each s As cデータ_外出外泊 In 表示用Items_外出外泊
                s.Is選択枠表示 = s.Equals(i外出外泊)
            Next
            picスケジュール1.Refresh()
            RaiseEvent _My外出外泊Click(Me, i外出外泊)
        Else
            iリスト = find(e.X, e.Y)
            ' Pressing empty space clears the reservation selection; where two bars share a day,
            ' the first one found is selected.
            mSelectedスケジュール = Nothing
            If 0 < iリスト.Count Then mSelectedスケジュール = iリスト(0)
            picスケジュール1.Refresh()
        End If
    End Sub

    Private Sub picスケジュール1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseMove
        Dim idx As Integer
        Dim iリスト As List(Of cデータ_予約情報)
        Dim iRow As Integer = CInt(Fix(e.Y / mDayHeight))
        idx = VScrollBar1.Value + iRow
        Dim i外出外泊 As cデータ_外出外泊

        ' Day from X: X = 50 gives Fix(50 / 21) + 1 = 3.
        Dim i日付 As Integer = CInt(Fix(e.X / mDayWidth) + 1)
        ' Gauge and headings are repainted only when the hovered cell changes, not on every pixel
        ' of movement.
        If mEvent日付 <> i日付 OrElse mEvent行Idx <> idx Then
            mEvent日付 = i日付
            mEvent行Idx = idx
            picゲージ.Refresh()
            pic見出し1.Refresh()
        End If

        ' Rows below the last bed have no data, so no tooltip is shown there.
        If 0 > idx OrElse idx >= 表示用_Items.Count Then
            ToolTip1.Hide(picスケジュール1)
        Else
            picスケジュール1.Focus()
            i外出外泊 = find_外出外泊スケジュール(e.X, e.Y)
            If find_外出外泊スケジュール(e.X, e.Y) IsNot Nothing Then
                If e.X <> mスケジュールToolTipX OrElse e.Y <> mスケジュールToolTipY Then
                    mスケジュールToolTipX = e.X
                    mスケジュールToolTipY = e.Y
                    Dim str As String = ""
                    With i外出外泊
                        ' The kind label starts as 外出 and each later flag overwrites it, so when
                        ' several flags are set 面会 wins over 受診, which wins over 外泊.
                        Dim i区分 As String = "外出"
                        If .Is外泊 Then i区分 = "外泊"
                        If .Is受診 Then i区分 = "受診"
                        If .Is面会 Then i区分 = "面会"
                        ' Outings, hospital visits and 面会 show a time range, while an overnight
                        ' stay shows a date range.
                        If .Is外出 OrElse .Is受診 OrElse .Is面会 Then
                            i区分 = i区分 & " " & fc.d日付関係.時間HM(.開始日時, False) & "～" & fc.d日付関係.時間HM(.終了日時, False)
                        Else
                            i区分 = i区分 & " " & fc.d日付関係.和暦MD(.開始日時, False) & "～" & fc.d日付関係.和暦MD(.終了日時, False)
                        End If
                        str = .本人_氏名 & " 【" & i区分 & "】" & .外出外泊先
                        str &= vbCr
                        ' Only the first line of the comment is kept: ReDim Preserve to index 0
                        ' drops every later line.
                        Dim iコメント() As String = Split(.コメント, vbCrLf)
                        ReDim Preserve iコメント(0)
                        str &= iコメント(0)
                    End With
                    ToolTip1.Show(str, picスケジュール1, e.X + 5, e.Y + 10)
                End If
            Else
                iリスト = find(e.X, e.Y)
                If 0 = iリスト.Count Then
                    ToolTip1.Hide(picスケジュール1)
                Else
                    If e.X <> mスケジュールToolTipX OrElse e.Y <> mスケジュールToolTipY Then
                        mスケジュールToolTipX = e.X
                        mスケジュールToolTipY = e.Y
                        Dim str As String = ""
                        Dim i迎 As String = ""
                        Dim i送 As String = ""
                        Dim i予約2 As cデータ_予約情報 = iリスト(0)
                        Dim i予約1 As cデータ_予約情報 = iリスト(0)
                        ' With two bars on a shared day they are swapped when the first ends after
                        ' the second starts, so the earlier stay is listed first; a third bar is
                        ' not shown.
                        If 1 < iリスト.Count Then
                            i予約2 = iリスト(1)
                            If i予約1.終了日 > i予約2.開始日 Then
                                i予約1 = iリスト(1)
                                i予約2 = iリスト(0)
                            End If
                        End If

                        With i予約1
                            Dim i終了日 As String = fc.d日付関係.和暦YMD(.終了日, False)
                            ' An end date of 12/31/2099 is shown as (無期限) instead of a date.
                            If #12/31/2099# = .終了日 Then i終了日 = "(無期限)"
                            ' 迎え or 送迎 adds (迎) after the start date; 送り or 送迎 adds (送) after the
                            ' end date.
                            If .en送迎区分 = en.送迎加算_タイプ.迎え OrElse .en送迎区分 = en.送迎加算_タイプ.送迎 Then i迎 = "(迎)"
                            If .en送迎区分 = en.送迎加算_タイプ.送り OrElse .en送迎区分 = en.送迎加算_タイプ.送迎 Then i送 = "(送)"
                            str = str & .利用者名 & " " & fc.d日付関係.和暦YMD(.開始日, False) & i迎 & "～" & i終了日 & i送
                        End With

                        If 1 < iリスト.Count Then
                            With i予約2
                                Dim i終了日 As String = fc.d日付関係.和暦YMD(.終了日, False)
                                If #12/31/2099# = .終了日 Then i終了日 = "(無期限)"
                                i迎 = ""
                                i送 = ""
                                If .en送迎区分 = en.送迎加算_タイプ.迎え OrElse .en送迎区分 = en.送迎加算_タイプ.送迎 Then i迎 = "(迎)"
                                If .en送迎区分 = en.送迎加算_タイプ.送り OrElse .en送迎区分 = en.送迎加算_タイプ.送迎 Then i送 = "(送)"
                                str &= vbCr
                                str = str & .利用者名 & " " & fc.d日付関係.和暦YMD(.開始日, False) & i迎 & "～" & i終了日 & i送
                            End With
                        End If
                        ToolTip1.Show(str, picスケジュール1, e.X + 5, e.Y + 10)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub calc日時To時間あたりのドット数(ByVal 開始日時 As Date, ByVal 終了日時 As Date, ByRef oLeft As Integer, ByRef oWidth As Integer)
        ' Places outing blocks at hour precision: whole days from 月初 times 21 plus the time of day
        ' times 0.875.
        Dim i1時間当りのドット数 As Double = m1日当りのドット数 / 24
        Dim i月初 As Date = fc.d日付関係.月初(対象日)
        ' Whole-day part of the left edge: the date of 開始日時 is counted in days from 月初.
        oLeft = CInt(m1日当りのドット数 * DateDiff(DateInterval.Day, i月初, CDate(fc.d日付関係.西暦YMD(開始日時))))
        ' The time of 開始日時 is put on 月初's date and measured in hours from 月初, giving the hour
        ' offset within the day; 12:00 on the 3rd gives 2 × 21 + CInt(10.5) = 42 + 10 = 52, since
        ' CInt rounds half to even.
        oLeft = oLeft + CInt(i1時間当りのドット数 * DateDiff(DateInterval.Hour, i月初, CDate(fc.d日付関係.西暦YMD(i月初) & " " & fc.d日付関係.時間HM(開始日時, False))))
        oWidth = CInt(m1日当りのドット数 * DateDiff(DateInterval.Day, i月初, CDate(fc.d日付関係.西暦YMD(終了日時))))
        oWidth = oWidth + CInt(i1時間当りのドット数 * DateDiff(DateInterval.Hour, i月初, CDate(fc.d日付関係.西暦YMD(i月初) & " " & fc.d日付関係.時間HM(終了日時, False))))
        ' Width is the right edge minus the left; an end at 18:00 on the 5th gives 84 + 16 = 100,
        ' so width 48 for the example start.
        oWidth = oWidth - oLeft
    End Sub

    Private Function find_外出外泊スケジュール(ByVal x As Integer, ByVal y As Integer) As cデータ_外出外泊
        Dim iRow As Integer = CInt(Fix(y / mDayHeight))
        ' Outings are found only through a reservation bar under the same point, so an outing is
        ' clickable only where a bar of the same user is drawn.
        Dim iリスト As List(Of cデータ_予約情報) = find(x, y)
        If iリスト Is Nothing Then Return Nothing

        For Each s As cデータ_予約情報 In iリスト
            Dim i利用者 As String = s.FK_利用者
            For Each s2 As cデータ_外出外泊 In 表示用Items_外出外泊
                If i利用者 = s2.FK_利用者 Then
                    ' Only outings whose start or end month equals 対象日's month are tested; one
                    ' that spans the whole month without starting or ending in it is never hit.
                    If fc.d日付関係.西暦YM_Int(s2.開始日時) = fc.d日付関係.西暦YM_Int(対象日) OrElse fc.d日付関係.西暦YM_Int(s2.終了日時) = fc.d日付関係.西暦YM_Int(対象日) Then
                        Dim iLeft As Integer = 0
                        Dim iWidth As Integer = 0
                        ' Hit testing uses the display start and end times, the same ones painting
                        ' uses, so the hit area matches the drawn block.
                        calc日時To時間あたりのドット数(s2.外出外泊_スケジュール表示用_開始日時, s2.外出外泊_スケジュール表示用_終了日時, iLeft, iWidth)
                        If iLeft <= x AndAlso x <= iLeft + iWidth Then Return s2
                    End If
                End If
            Next
        Next
        Return Nothing
    End Function

    Private Function find(ByVal x As Integer, ByVal y As Integer) As List(Of cデータ_予約情報)
        Dim idx As Integer
        Dim iRow As Integer
        Dim iRet As New List(Of cデータ_予約情報)
        ' Same row mapping as painting: screen row plus VScrollBar1.Value.
        iRow = CInt(Fix(y / mDayHeight))
        idx = VScrollBar1.Value + iRow
        If idx < 表示用_Items.Count Then
            For Each s As cデータ_予約情報 In 表示用_Items(idx).予約情報リスト
                Dim iLeft As Integer = 0
                Dim iWidth As Integer = 0
                calc日付To座標Left_Width(s.開始日, s.終了日, iLeft, iWidth)
                ' Both ends are inclusive, so on a day shared by an ending and a starting stay
                ' both reservations are returned.
                If iLeft <= x AndAlso x <= iLeft + iWidth Then iRet.Add(s)
            Next
        End If
        Return iRet
    End Function

    Private Sub picスケジュール1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picスケジュール1.Paint
        If fc._Isデザインモード() Then Exit Sub

        Dim g As Graphics = e.Graphics
        Dim i3D As New xData.g3D_Data
        i3D.Isグラデーション = False
        i3D.表面色 = Color.FromArgb(230, 230, 230)
        i3D.明影色 = Color.White
        i3D.暗影色 = Color.FromArgb(153, 153, 153)
        ' The grid background is drawn before the Nothing check, so an empty view still shows the
        ' empty grid.
        fc.gグラフィック関係.draw3D矩形(g, 0, 0, picスケジュール1.Width - 1, picスケジュール1.Height - 1, i3D)

        ' Each line is drawn twice, light at the boundary and dark one pixel above or left of it,
        ' for a sunken cell look.
        For i As Integer = 1 To m表示部屋数 - 1 + 1
            Dim iY As Integer = i * mDayHeight
            fc.gグラフィック関係.draw直線(g, 0, iY, picスケジュール1.Width - 1 - 1, iY, i3D.明影色, 1)
        Next
        For i As Integer = 1 To 31
            Dim iX As Integer = i * mDayWidth
            fc.gグラフィック関係.draw直線(g, iX, 0, iX, picスケジュール1.Height - 1 - 1, i3D.明影色, 1)
        Next
        For i As Integer = 1 To m表示部屋数 - 1 + 1
            Dim iY As Integer = i * mDayHeight - 1
            fc.gグラフィック関係.draw直線(g, 0, iY, picスケジュール1.Width - 1, iY, i3D.暗影色, 1)
        Next
        For i As Integer = 1 To 31
            Dim iX As Integer = i * mDayWidth - 1
            fc.gグラフィック関係.draw直線(g, iX, 0, iX, picスケジュール1.Height - 1, i3D.暗影色, 1)
        Next
        ' Every cell's bottom-right corner pixel is set back to the surface color, breaking the
        ' dark lines where they cross.
        For i As Integer = 1 To m表示部屋数
            Dim iY As Integer = i * mDayHeight - 1
            For j As Integer = 1 To 31
                Dim iX As Integer = j * mDayWidth - 1
                fc.gグラフィック関係.draw点(g, iX, iY, i3D.表面色)
            Next
        Next

        ' With no rows loaded only the empty grid is shown.
        If 表示用_Items Is Nothing Then Exit Sub

        Dim iFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        For i As Integer = 0 To m表示部屋数 - 1
            Dim idx As Integer = VScrollBar1.Value + i
            If idx >= 表示用_Items.Count Then Exit For

            ' Make日付情報List returns only reservations that touch 対象日's month, so bars from other
            ' months are skipped before layout.
            For Each s As cデータ_予約情報 In 表示用_Items(idx).Make日付情報List(対象日)
                Dim iLeft As Integer = 0
                Dim iTop As Integer = 0
                Dim iWidth As Integer = 0
                Dim iHeight As Integer = 0
                iTop = i * mDayHeight
                iHeight = mDayHeight - 1
                With s
                    calc日付To座標Left_Width(.開始日, .終了日, iLeft, iWidth)

                    i3D.文字フォント = iFont
                    i3D.文字色 = Colorスケジュール文字色(.予約確定フラグ, .en性別)
                    i3D.文字表示位置 = en.表示位置.指定なし
                    Dim str As String = "　" & .利用者名
                    ' The name is shortened one character at a time until its measured width is
                    ' smaller than the bar, keeping at least the leading space and one character.
                    Do While str.Length > 2
                        Dim iSize As SizeF = fc.gグラフィック関係.calc文字列_高さと幅(g, str, iFont)
                        If iSize.Width < iWidth Then Exit Do
                        str = Mid(str, 1, Len(str) - 1)
                    Loop
                    i3D.文字列 = str
                    i3D.表面色 = Colorスケジュール表面色(.予約確定フラグ, .en性別)
                    i3D.明影色 = Colorスケジュール明影色(.予約確定フラグ, .en性別)
                    i3D.暗影色 = Colorスケジュール暗影色(.予約確定フラグ, .en性別)
                    i3D.文字表示X座標 = 1
                    i3D.文字表示Topマージン = 2

                    Dim iBottomLeft As Integer = iLeft
                    Dim iTopRight As Integer = iLeft + iWidth
                    ' A hit 4 pixels inside the left end that returns more than one reservation
                    ' means another stay ends on this start day, so the bottom-left corner moves
                    ' one day right.
                    Dim iリスト開始 As List(Of cデータ_予約情報) = find(iBottomLeft + 4, iTop + 4)
                    ' With a shared start day the bar's left end becomes a diagonal from the
                    ' top-left of the day cell to its bottom-right, leaving the lower-left
                    ' triangle to the stay that ends there.
                    If 1 < iリスト開始.Count Then iBottomLeft = iBottomLeft + mDayWidth
                    Dim iリスト終了 As List(Of cデータ_予約情報) = find(iTopRight - 4, iTop + 4)
                    If 1 < iリスト終了.Count Then iTopRight = iTopRight - mDayWidth

                    ' The four corners make a parallelogram when corners have moved: the ending
                    ' stay fills the lower-left and the starting stay the upper-right of a shared
                    ' day.
                    fc.gグラフィック関係.draw3D多角形_ボタン(g, New Point(iLeft, iTop), New Point(iTopRight, iTop), New Point(iLeft + iWidth, iTop + iHeight), New Point(iBottomLeft, iTop + iHeight), i3D, True, True)

                    '送迎
                    Dim iCircleX As Integer = iLeft + 6 + 4
                    ' The pickup dot sits near the top-left of the bar; it moves 4 pixels left
                    ' when the start day is not shared, as there is no diagonal to avoid.
                    Dim iCircleY As Integer = iTop + 6 - 2
                    Dim iR As Integer = 3
                    Dim iColor As Color = Color.White
                    If Not .予約確定フラグ Then iColor = Color.FromArgb(200, 200, 200)
                    ' Unconfirmed reservations get gray dots instead of white ones.
                    If 1 = iリスト開始.Count Then iCircleX = iCircleX - 4
                    If fc.d日付関係.西暦YM_Int(対象日) = fc.d日付関係.西暦YM_Int(.開始日) Then
                        If .en送迎区分 = en.送迎加算_タイプ.迎え OrElse .en送迎区分 = en.送迎加算_タイプ.送迎 Then
                            fc.gグラフィック関係.draw円_塗りつぶし(g, iCircleX, iCircleY, iR, iColor)
                        End If
                    End If
                    If fc.d日付関係.西暦YM_Int(対象日) = fc.d日付関係.西暦YM_Int(.終了日) Then
                        If .en送迎区分 = en.送迎加算_タイプ.送り OrElse .en送迎区分 = en.送迎加算_タイプ.送迎 Then
                            ' The drop-off dot sits near the bottom-right and moves 5 pixels right
                            ' when the end day is not shared; it is drawn only when the end falls
                            ' in 対象日's month, as the pickup is only when the start does.
                            iCircleX = iLeft + iWidth - 6 - 5
                            If 1 = iリスト終了.Count Then iCircleX = iCircleX + 5
                            iCircleY = iTop + iHeight - 6 + 2
                            fc.gグラフィック関係.draw円_塗りつぶし(g, iCircleX, iCircleY, iR, iColor)
                        End If
                    End If

                    ' The selected reservation is outlined with the same corner points, inset one
                    ' pixel on the right and bottom so the outline stays inside the bar.
                    If .Equals(mSelectedスケジュール) Then
                        Dim iPoints(3) As Point
                        iPoints(0) = New Point(iLeft, iTop)
                        iPoints(1) = New Point(iTopRight - 1, iTop)
                        iPoints(2) = New Point(iLeft + iWidth - 1, iTop + iHeight - 1)
                        iPoints(3) = New Point(iBottomLeft, iTop + iHeight - 1)
                        fc.gグラフィック関係.draw多角形(g, iPoints, Color.Blue, 1)
                    End If
                End With
            Next

            '外出外泊
            If 表示用Items_外出外泊 Is Nothing Then Continue For

            ' Month bounds for the outing test run from 月初 to the last moment of the month, so
            ' outings on the last evening still count.
            Dim i月初 As Date = fc.d日付関係.月初(対象日)
            Dim i月末 As Date = fc.d日付関係.月末_最終時間(i月初)
            For Each s As cデータ_外出外泊 In 表示用Items_外出外泊
                ' Outings that do not overlap the shown month are skipped before the
                ' per-reservation checks.
                If Not fc.d日付関係.Isお互いの期間が重なっている(i月初, i月末, s.開始日時, s.終了日時, True) Then Continue For

                For Each s2 As cデータ_予約情報 In 表示用_Items(idx).予約情報リスト
                    If s.FK_利用者 = s2.FK_利用者 Then
                        Dim i開始日 As Date = s2.開始日
                        ' The reservation's end date is widened to 23:59:59 so that an outing on
                        ' the last day of the stay still lies inside it.
                        Dim i終了日 As Date = CDate(fc.d日付関係.西暦YMD(s2.終了日) & " 23:59:59")
                        ' An outing is drawn only in a row where the same user has a reservation
                        ' that fully contains it, so an outing with no matching stay is not shown.
                        If fc.d日付関係.Is期間の中に完全に含まれる(i開始日, i終了日, s.開始日時, s.終了日時) Then
                            Dim iTop As Integer = 0
                            Dim iHeight As Integer = 0
                            iTop = i * mDayHeight
                            iHeight = mDayHeight - 1

                            Dim i外出3D As New xData.g3D_Data
                            If s.Is外出 Then
                                i外出3D.表面色 = d外出外泊.Color外出_表面色
                                i外出3D.暗影色 = d外出外泊.Color外出_明影色
                                i外出3D.明影色 = d外出外泊.Color外出_暗影色
                            ElseIf s.Is外泊 Then
                                i外出3D.表面色 = d外出外泊.Color外泊_表面色
                                i外出3D.暗影色 = d外出外泊.Color外泊_明影色
                                i外出3D.明影色 = d外出外泊.Color外泊_暗影色
                            ElseIf s.Is受診 Then
                                i外出3D.表面色 = d外出外泊.Color受診_表面色
                                i外出3D.暗影色 = d外出外泊.Color受診_明影色
                                i外出3D.明影色 = d外出外泊.Color受診_暗影色
                            ElseIf s.Is面会 Then
                                i外出3D.表面色 = d外出外泊.Color面会_表面色
                                i外出3D.暗影色 = d外出外泊.Color面会_明影色
                                i外出3D.明影色 = d外出外泊.Color面会_暗影色
                            End If
                            i外出3D.文字フォント = iFont
                            i外出3D.文字色 = Color.Black
                            i外出3D.文字表示位置 = en.表示位置.指定なし
                            i外出3D.文字列 = ""
                            i外出3D.Isグラデーション = False

                            Dim iLeft As Integer = 0
                            Dim iWidth As Integer = 0
                            ' Unlike reservation bars, outings are placed at hour precision
                            ' through the hour-based helper.
                            calc日時To時間あたりのドット数(s.外出外泊_スケジュール表示用_開始日時, s.外出外泊_スケジュール表示用_終了日時, iLeft, iWidth)
                            fc.gグラフィック関係.draw3Dボタン(g, iLeft, iTop, iLeft + iWidth, iTop + iHeight - 0, i外出3D)
                            ' Is選択枠表示 is set by the click handlers on exactly one outing, which
                            ' gets a colored frame.
                            If s.Is選択枠表示 Then
                                Dim iPoints(3) As Point
                                iPoints(0) = New Point(iLeft, iTop)
                                iPoints(1) = New Point(iLeft + iWidth - 1, iTop)
                                iPoints(2) = New Point(iLeft + iWidth - 1, iTop + iHeight - 0)
                                iPoints(3) = New Point(iLeft, iTop + iHeight - 0)
                                fc.gグラフィック関係.draw多角形(g, iPoints, Color.FromArgb(255, 194, 14), 1)
                            End If
                        End If
                    End If
                Next
            Next
        Next
        iFont.Dispose()
    End Sub

    Private Sub calc日付To座標Left_Width(ByVal kaisiBi As Date, ByVal syuryoBi As Date, ByRef oLeft As Integer, ByRef oWidth As Integer)
        Dim i日数 As Long
        Dim i開始日数 As Long
        Dim i月初 As Date = fc.d日付関係.月初(対象日)
        ' A stay lying wholly outside 対象日's month gets -1 for left and width; find then never
        ' matches it, since no x is both ≥ -1 and ≤ -2.
        If syuryoBi < i月初 OrElse fc.d日付関係.月末(i月初) < kaisiBi Then
            oLeft = -1
            oWidth = -1
        Else
            Dim i開始日 As Date = kaisiBi
            ' A stay that began in an earlier month is clipped to start at day 1 of the grid.
            If i開始日 < i月初 Then i開始日 = i月初
            i開始日数 = DateDiff(DateInterval.Day, i月初, i開始日)
            oLeft = CInt(i開始日数 * m1日当りのドット数)
            ' Day count includes both ends: a stay from the 3rd to the 5th gives left 2 × 21 = 42
            ' and 3 days.
            i日数 = DateDiff(DateInterval.Day, i開始日, syuryoBi) + 1
            ' Width is 3 × 21 - 1 = 62, one pixel short of the next column; the end is not
            ' clipped, so a stay running past the month extends beyond the grid and the picture
            ' clips it.
            oWidth = Math.Max(1, mDayWidth * CInt(i日数) - 1)
        End If
    End Sub

    Private Sub pic時間軸_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic時間軸.Paint
        Dim g As Graphics = e.Graphics
        ' The marker is a thin rectangle plus a darker line beside it, both spanning the full
        ' height of pic時間軸.
        fc.gグラフィック関係.draw四角形(g, 0, 0, 1, pic時間軸.Height, Color.FromArgb(136, 136, 255), 1)
        fc.gグラフィック関係.draw直線(g, 2, 0, 2, pic時間軸.Height, Color.FromArgb(85, 85, 192), 1)
    End Sub

    Public Sub Set時間軸(ByVal i指定日 As Date)
        Dim i月初 As Date = fc.d日付関係.月初(fc.d日付関係.当日())
        Dim i月末 As Date = fc.d日付関係.月末(fc.d日付関係.当日())
        ' The marker is shown only when 対象日 is in the same year and month as i指定日; otherwise it is
        ' hidden.
        If fc.d日付関係.西暦YM_Int(対象日) <> fc.d日付関係.西暦YM_Int(i指定日) Then
            pic時間軸.Visible = False
        Else
            Dim i時間 As Integer
            Dim i日数 As Long
            Dim iLeft As Integer
            With pic時間軸
                ' The offset is counted from the first of 当日's month; the shown code passes 当日, so
                ' it matches the month displayed when visible.
                i日数 = DateDiff(DateInterval.Day, i月初, i指定日)
                iLeft = CInt(i日数 * m1日当りのドット数)
                i時間 = fc.ToInt(fc.d日付関係.時間HM(i指定日, False), False)
                ' The integer from 時間HM is scaled by 21 / 24 pixels and added to the day offset.
                iLeft = iLeft + CInt(m1日当りのドット数 / 24 * i時間)
                .Top = 0
                .Left = picスケジュール1.Left + iLeft
                .Visible = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' Scrolling changes which rows map to the grid and headings, so both are repainted; the gauge
    ''' does not depend on rows.
    ''' </summary>
    Private Sub VScrollBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScrollBar1.ValueChanged
        picスケジュール1.Refresh()
        pic見出し1.Refresh()
    End Sub

    Private Sub Myビュー_日常業務デイ_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
    End Sub

    Private Sub Panel1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseWheel
        ' A wheel event reported outside the control's bounds passes focus to the parent and does
        ' not scroll.
        If e.X < 0 OrElse e.X > Me.Width OrElse e.Y < 0 OrElse e.Y > Me.Height Then
            Me.Parent.Focus()
            Return
        End If

        ' One wheel notch (Delta 120) moves one row; scrolling up gives a positive Delta, so the
        ' sign is flipped, and Delta -240 moves two rows down.
        Dim iValue As Integer = CInt(e.Delta * 1 / 120) * -1 + VScrollBar1.Value
        If iValue < VScrollBar1.Minimum Then iValue = VScrollBar1.Minimum
        ' The highest value a scroll bar can reach by user input is Maximum - LargeChange + 1;
        ' with 40 beds and LargeChange 15 that is 39 - 15 + 1 = 25.
        If iValue + VScrollBar1.LargeChange > VScrollBar1.Maximum + 1 Then iValue = VScrollBar1.Maximum - VScrollBar1.LargeChange + 1
        VScrollBar1.Value = iValue
    End Sub

    ''' <summary>
    ''' Orders beds by building, floor, room and then code using string comparison under the
    ''' project's Option Compare setting; Nothing sorts first.
    ''' </summary>
    Private Class sort部屋情報Data
        Implements IComparer(Of Myビュー_部屋情報_Data)
        Public Function Compare(ByVal x As Myビュー_部屋情報_Data, _
                                ByVal y As Myビュー_部屋情報_Data) As Integer _
                                Implements System.Collections.Generic.IComparer(Of Myビュー_日常業務_外出外泊管理.Myビュー_部屋情報_Data).Compare
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso y IsNot Nothing Then Return -1
            If x IsNot Nothing AndAlso y Is Nothing Then Return 1

            If x.建物情報 < y.建物情報 Then Return -1
            If x.建物情報 > y.建物情報 Then Return 1
            If x.フロア < y.フロア Then Return -1
            If x.フロア > y.フロア Then Return 1

            If x.部屋 < y.部屋 Then Return -1
            If x.部屋 > y.部屋 Then Return 1
            If x.コード < y.コード Then Return -1
            If x.コード > y.コード Then Return 1

            Return 0
        End Function
    End Class

    ''' <summary>
    ''' One bed row of the view: its code, the building, floor and room it belongs to, its display
    ''' name and the reservations booked on it.
    ''' </summary>
    Public Class Myビュー_部屋情報_Data
        Public コード As String
        Public 建物情報 As String
        Public フロア As String
        Public 部屋 As String
        Public ベッド名称 As String

        Public 予約情報リスト As List(Of cデータ_予約情報)

        Public Sub Add部屋情報(ByVal ioリスト As List(Of Myビュー_部屋情報_Data), _
                               ByVal iコード As String, _
                               ByVal iフロア情報 As String, _
                               ByVal i部屋 As String, _
                               ByVal i部屋名称 As String)
            ' A code already in the list is ignored, so repeated calls never add the same bed
            ' twice.
            For Each s As Myビュー_部屋情報_Data In ioリスト
                With s
                    If .コード = iコード Then
                        Exit Sub
                    End If
                End With
            Next

            Dim i As New Myビュー_部屋情報_Data
            With i
                .コード = iコード
                ' Building and floor are taken from fixed positions of the code: the third
                ' character is the building and the second the floor, so a code whose second
                ' character is 3 and third is A gives フロア 3 and 建物情報 A.
                .建物情報 = Mid(.コード, 3, 1)
                .フロア = Mid(.コード, 2, 1)
                .部屋 = i部屋
                .ベッド名称 = i部屋名称
                .予約情報リスト = New List(Of cデータ_予約情報)
            End With
            ioリスト.Add(i)
        End Sub

        ''' <summary>
        ''' Finds the bed whose code equals the reservation's FK_部屋コード, drops any reservation with
        ''' the same 更新キー, and adds the new one when isAdd is True, so Add replaces an older copy
        ''' instead of duplicating it.
        ''' </summary>
        Private Sub subProc予約情報(ByVal ioリスト As List(Of Myビュー_部屋情報_Data), _
                                    ByVal i予約情報 As cデータ_予約情報, _
                                    ByVal isAdd As Boolean)
            For Each s As Myビュー_部屋情報_Data In ioリスト
                With s
                    If .コード = i予約情報.FK_部屋コード Then
                        Dim del As Boolean = False
                        For Each s2 As cデータ_予約情報 In .予約情報リスト
                            With s2
                                ' Exit For right after Remove matters: changing a List during For
                                ' Each makes the enumerator throw on its next step.
                                If .更新キー = i予約情報.更新キー Then
                                    s.予約情報リスト.Remove(s2)
                                    Exit For
                                End If
                            End With
                        Next

                        ' Only the first bed with a matching code is changed; a reservation whose
                        ' room code matches no bed is dropped silently.
                        If isAdd Then .予約情報リスト.Add(i予約情報)
                        Return
                    End If
                End With
            Next
        End Sub

        Public Sub Add予約情報(ByVal ioリスト As List(Of Myビュー_部屋情報_Data), _
                               ByVal i予約情報 As cデータ_予約情報)
            subProc予約情報(ioリスト, i予約情報, True)
        End Sub
        Public Sub Remove予約情報(ByVal ioリスト As List(Of Myビュー_部屋情報_Data), _
                                  ByVal i予約情報 As cデータ_予約情報)
            subProc予約情報(ioリスト, i予約情報, False)
        End Sub

        ''' <summary>
        ''' 2006.7.17 Get予約情報を分割
        ''' 更新キー検索と指定日+コード検索に
        ''' </summary>
        Public Function Get予約情報(ByVal ioリスト As List(Of Myビュー_部屋情報_Data), _
                                    ByVal i更新キー As String) As cデータ_予約情報
            ' An empty key returns Nothing without scanning; otherwise the first reservation with
            ' that key in any bed of the list is returned.
            If "" = i更新キー Then Return Nothing

            For Each s As Myビュー_部屋情報_Data In ioリスト
                With s
                    For Each s2 As cデータ_予約情報 In .予約情報リスト
                        With s2
                            If .更新キー = i更新キー Then
                                Return s2
                            End If
                        End With
                    Next
                End With
            Next
            'データはあったが見つかりませんでした
            Return Nothing
        End Function
        ''' <summary>
        ''' Returns the first reservation of the bed with code iコード whose 開始日 to 終了日 range contains
        ''' i対象日, both ends included; callers pass one-element lists to search a single bed quickly.
        ''' </summary>
        Public Function Get予約情報(ByVal ioリスト As List(Of Myビュー_部屋情報_Data), _
                                    ByVal iコード As String, _
                                    ByVal i対象日 As Date) As cデータ_予約情報
            If "" = iコード Then Return Nothing

            For Each s As Myビュー_部屋情報_Data In ioリスト
                With s
                    If .コード = iコード Then
                        For Each s2 As cデータ_予約情報 In .予約情報リスト
                            With s2
                                If .開始日 <= i対象日 AndAlso i対象日 <= .終了日 Then
                                    Return s2
                                End If
                            End With
                        Next
                    End If
                End With
            Next
            'データはあったが見つかりませんでした
            Return Nothing
        End Function
        ''' <summary>
        ''' True when Get予約情報 finds any reservation of that bed covering the date.
        ''' </summary>
        Public Function Is予約済み(ByVal ioリスト As List(Of Myビュー_部屋情報_Data), _
                                  ByVal iコード As String, _
                                  ByVal i対象日 As Date) As Boolean
            Return Not (Get予約情報(ioリスト, iコード, i対象日) Is Nothing)
        End Function
        ''' <summary>
        ''' Counts beds free for a whole run of days starting at i対象日: with the defaults a bed
        ''' counts for long stays when nothing is booked from i対象日 to i対象日+89, and for short stays
        ''' when nothing is booked through i対象日+5.
        ''' </summary>
        Public Sub Getベッド空き状況(ByVal ioリスト As List(Of Myビュー_部屋情報_Data), _
                                   ByVal i対象日 As Date, _
                                   ByRef o介護施設_空きベッド数 As Integer, _
                                   ByRef oショート_空きベッド数 As Integer, _
                                   Optional ByVal i介護施設_空き日数 As Integer = 90, _
                                   Optional ByVal iショート_空き日数 As Integer = 6)
            o介護施設_空きベッド数 = 0
            oショート_空きベッド数 = 0

            For Each s As Myビュー_部屋情報_Data In ioリスト
                With s
                    Dim i介護施設_is空き As Boolean = True
                    Dim iショート_is空き As Boolean = True
                    ' The loop covers both windows at once; it runs to the larger count inclusive,
                    ' but only days with i below each count affect that count's flag.
                    For i As Integer = 0 To Math.Max(i介護施設_空き日数, iショート_空き日数)
                        Dim target日付 As Date = DateAdd(DateInterval.Day, i, i対象日)
                        Dim 予約情報 As cデータ_予約情報 = .Get予約情報(ioリスト, .コード, target日付)
                        If i < i介護施設_空き日数 Then
                            If Not (予約情報 Is Nothing) Then i介護施設_is空き = False
                        End If
                        If i < iショート_空き日数 Then
                            If Not (予約情報 Is Nothing) Then iショート_is空き = False
                        End If
                    Next
                    If i介護施設_is空き Then o介護施設_空きベッド数 += 1
                    If iショート_is空き Then oショート_空きベッド数 += 1

                End With
            Next
        End Sub


        ''' <summary>
        ''' Builds the floor filter choices: each entry joins display text and the key 建物情報 &amp;
        ''' vbTab &amp; フロア with vbCr, and after cSqlString's List each string is split at vbCr into
        ''' the combo's text and value.
        ''' </summary>
        Public Shared Function Makeフロア情報リスト(ByVal ioリスト As List(Of Myビュー_部屋情報_Data)) As List(Of cComboData)
            Dim iret As New List(Of cComboData)
            Dim io情報 As New cSqlString
            For Each s As Myビュー_部屋情報_Data In ioリスト
                io情報.Add(c登録_NewType_部屋情報画面.Get建物名称(s.建物情報) & " " & s.フロア & "階" & vbCr & _
                              s.建物情報 & vbTab & s.フロア, True, "", ",", "")
            Next

            Dim iInfoList() As String = io情報.List
            For Each s As String In iInfoList
                Dim i() As String = Split(s, vbCr)
                iret.Add(New cComboData(i(0), i(1)))
            Next
            Return iret
        End Function

        ''' <summary>
        ''' Returns the reservations of this bed that touch the month of i対象月_n日, for painting bars.
        ''' </summary>
        Public Function Make日付情報List(ByVal i対象月_n日 As Date) As List(Of cデータ_予約情報)
            Dim ioRet As New List(Of cデータ_予約情報)
            Dim sTarget開始日 As Date = fc.d日付関係.月初(i対象月_n日)
            Dim sTarget終了日 As Date = fc.d日付関係.月末(sTarget開始日)

            For Each s As cデータ_予約情報 In 予約情報リスト
                With s
                    Dim i開始対象月内 As Boolean = False
                    Dim i終了対象月内 As Boolean = False

                    ' A stay counts when its start or its end lies within the month, bounds
                    ' included.
                    If sTarget開始日 <= .開始日 AndAlso .開始日 <= sTarget終了日 Then i開始対象月内 = True
                    If sTarget開始日 <= .終了日 AndAlso .終了日 <= sTarget終了日 Then i終了対象月内 = True

                    If i開始対象月内 OrElse i終了対象月内 Then
                        ioRet.Add(s)
                    ElseIf (.開始日 <= sTarget開始日 AndAlso sTarget開始日 <= .終了日) Then
                        ioRet.Add(s)
                    End If
                End With
            Next
            Return ioRet
        End Function
    End Class
End Class
