''' <summary>
''' A Windows Forms control that draws a one-month bed-occupancy chart. It shows a strip of day
''' numbers with weekday initials, a left column of floor, room and bed buttons, and a grid where
''' each stay is a slanted bar across its days. Callers fill Items with bed rows, and each row
''' carries its own stays; assigning Items sorts them by building, floor, room and code, then
''' rebuilds 表示用_Items through the 絞込み_ filters. The paint, hover and click handlers index 表示用_Items
''' as VScrollBar1.Value plus the row under the pointer. 対象日 picks the month; mouse moves record the
''' hovered day and row, a mouse down selects the stay under the pointer, and a double click raises
''' either the stay event or the background event with the row mapped back into Items.
''' </summary>
Public Class Myビュー_施設利用管理_空床管理

    ''' <summary>
    ''' One bed row: its code, the building and floor characters cut from that code, room and bed
    ''' name, and the stays booked on it. The methods that take a list work on that list and ignore
    ''' the instance they are called on. Make日付情報List is the exception: it reads this row's own
    ''' 予約情報リスト.
    ''' </summary>
    Public Class Myビュー_日常業務デイ_施設系_Data
        ''' <summary>
        ''' Key of the row. Add部屋情報 refuses a second row with the same code, and stays find their
        ''' row by matching FK_部屋コード against it.
        ''' </summary>
        Public コード As String
        Public 建物情報 As String
        Public フロア As String
        Public 部屋 As String
        Public ベッド名称 As String
        ''' <summary>
        ''' Created empty by Add部屋情報. Every lookup below enumerates it, so a row built any other way
        ''' needs it set before use.
        ''' </summary>
        Public 予約情報リスト As List(Of cデータ_予約情報)

        ''' <summary>
        ''' Appends a row unless one with iコード already exists; in that case nothing changes and the
        ''' earlier row keeps its room and name. iフロア情報 is not stored, because building and floor
        ''' are derived from the code itself.
        ''' </summary>
        Public Sub Add部屋情報(ByVal ioリスト As List(Of Myビュー_日常業務デイ_施設系_Data), ByVal iコード As String, _
                          ByVal iフロア情報 As String, ByVal i部屋 As String, ByVal i部屋名称 As String)
            Dim wData As Myビュー_日常業務デイ_施設系_Data

            For Each wData In ioリスト
                With wData
                    If .コード = iコード Then Exit Sub
                End With
            Next

            wData = New Myビュー_日常業務デイ_施設系_Data

            With wData
                .コード = iコード
                ' Building is the code's third character and floor its second. For a code "A12B"
                ' that gives building "2" and floor "1"; Mid yields an empty string when the code
                ' is too short.
                .建物情報 = Mid(.コード, 3, 1)
                .フロア = Mid(.コード, 2, 1)
                .部屋 = i部屋
                .ベッド名称 = i部屋名称

                .予約情報リスト = New List(Of cデータ_予約情報)

            End With

            ioリスト.Add(wData)
        End Sub


        ''' <summary>
        ''' Shared worker for add and remove. It finds the first row whose code equals the stay's
        ''' FK_部屋コード, drops any stay there with the same 更新キー, and then appends the given stay when
        ''' isAdd is True. Adding a stay that is already present replaces it rather than duplicating
        ''' it, and a stay whose room code matches no row is ignored.
        ''' </summary>
        Private Sub subProc予約情報(ByVal ioリスト As List(Of Myビュー_日常業務デイ_施設系_Data), ByVal i予約情報 As cデータ_予約情報, ByVal isAdd As Boolean)
            Dim wData As Myビュー_日常業務デイ_施設系_Data
            Dim wIsFound As Boolean
            Dim w更新済 As cデータ_予約情報

            For Each wData In ioリスト
                With wData
                    If .コード = i予約情報.FK_部屋コード Then
                        wIsFound = False
                        For Each w更新済 In .予約情報リスト
                            With w更新済
                                If .更新キー = i予約情報.更新キー Then
                                    ' Removing during For Each works only because the loop exits
                                    ' straight away; enumerating on after changing the List would
                                    ' throw.
                                    wData.予約情報リスト.Remove(w更新済)
                                    Exit For
                                End If
                            End With
                        Next

                        If isAdd Then
                            .予約情報リスト.Add(i予約情報)
                        End If
                        ' Returns after the first row with a matching code, so at most one row is
                        ' touched per call.
                        Exit Sub
                    End If
                End With
            Next

        End Sub

        Public Sub Add予約情報(ByVal ioリスト As List(Of Myビュー_日常業務デイ_施設系_Data), ByVal i予約情報 As cデータ_予約情報)
            subProc予約情報(ioリスト, i予約情報, True)
        End Sub

        Public Sub Remove予約情報(ByVal ioリスト As List(Of Myビュー_日常業務デイ_施設系_Data), ByVal i予約情報 As cデータ_予約情報)
            subProc予約情報(ioリスト, i予約情報, False)
        End Sub

        ''' <summary>
        ''' Finds a stay by 更新キー across every row and returns the first match in list order. An
        ''' empty key returns Nothing without searching.
        ''' </summary>
        Public Function Get予約情報(ByVal ioリスト As List(Of Myビュー_日常業務デイ_施設系_Data), ByVal i更新キー As String) As cデータ_予約情報
            Dim wData As Myビュー_日常業務デイ_施設系_Data
            Dim w日付情報 As cデータ_予約情報

            If "" = i更新キー Then Return Nothing
            For Each wData In ioリスト
                With wData
                    For Each w日付情報 In .予約情報リスト
                        With w日付情報
                            If .更新キー = i更新キー Then
                                Return w日付情報
                            End If
                        End With
                    Next
                End With
            Next

            Return Nothing
        End Function

        ''' <summary>
        ''' Returns the first stay on the row coded iコード whose 開始日 to 終了日 range contains i対象日, with
        ''' both ends inclusive. If stays overlap on that date, the one earlier in 予約情報リスト wins; an
        ''' empty code or an unknown code gives Nothing.
        ''' </summary>
        Public Function Get予約情報(ByVal ioリスト As List(Of Myビュー_日常業務デイ_施設系_Data), ByVal iコード As String, _
                                    ByVal i対象日 As Date) As cデータ_予約情報
            Dim wData As Myビュー_日常業務デイ_施設系_Data
            Dim w日付情報 As cデータ_予約情報

            If "" = iコード Then Return Nothing
            For Each wData In ioリスト
                With wData
                    If .コード = iコード Then
                        For Each w日付情報 In .予約情報リスト
                            With w日付情報
                                If .開始日 <= i対象日 AndAlso i対象日 <= .終了日 Then
                                    Return w日付情報
                                End If
                            End With
                        Next
                    End If
                End With
            Next

            Return Nothing
        End Function

        ''' <summary>
        ''' True exactly when the date lookup above finds a covering stay on that row.
        ''' </summary>
        Public Function Is予約済み(ByVal ioリスト As List(Of Myビュー_日常業務デイ_施設系_Data), _
                           ByVal iコード As String, ByVal i対象日 As Date) As Boolean
            Dim wData As cデータ_予約情報

            wData = Get予約情報(ioリスト, iコード, i対象日)
            If wData Is Nothing Then
                Return False
            End If

            Return True
        End Function


        ''' <summary>
        ''' Counts free beds for a long and a short window starting at i対象日. A bed counts toward
        ''' o介護施設_空きベッド数 when no stay covers any offset from 0 to i介護施設_空き日数 - 1, and toward
        ''' oショート_空きベッド数 likewise for iショート_空き日数. With the defaults of 90 and 6, a bed whose only
        ''' stay starts 10 days ahead counts as short-stay free but not long-term free.
        ''' </summary>
        Public Sub Getベッド空き状況(ByVal ioリスト As List(Of Myビュー_日常業務デイ_施設系_Data), _
                                                      ByVal i対象日 As Date, _
                                                      ByRef o介護施設_空きベッド数 As Integer, _
                                                      ByRef oショート_空きベッド数 As Integer, _
                                                      Optional ByVal i介護施設_空き日数 As Integer = 90, _
                                                      Optional ByVal iショート_空き日数 As Integer = 6)
            Dim wIdx As Integer
            Dim wDate As Date
            Dim w予約 As cデータ_予約情報
            Dim wIsヘッドカウント As Boolean
            Dim wIsショートカウント As Boolean

            ' Both outputs are reset first, so the caller's previous values are never added to.
            o介護施設_空きベッド数 = 0
            oショート_空きベッド数 = 0

            For Each wData As Myビュー_日常業務デイ_施設系_Data In ioリスト
                With wData
                    wIsヘッドカウント = True
                    wIsショートカウント = True

                    ' Runs from 0 to the larger window inclusive. The final offset equals the
                    ' larger size, so it passes neither window test below and never changes a
                    ' result.
                    For wIdx = 0 To Math.Max(i介護施設_空き日数, iショート_空き日数)
                        wDate = DateAdd(DateInterval.Day, wIdx, i対象日)

                        ' The whole list is passed together with this row's code, so the search
                        ' still lands on this row's own stays.
                        w予約 = .Get予約情報(ioリスト, .コード, wDate)

                        ' Only offsets below the window size matter. One stay on any of those days
                        ' marks the bed as taken for that window.
                        If wIdx < i介護施設_空き日数 Then
                            If w予約 IsNot Nothing Then
                                wIsヘッドカウント = False
                            End If
                        End If


                        If wIdx < iショート_空き日数 Then
                            If w予約 IsNot Nothing Then
                                wIsショートカウント = False
                            End If
                        End If

                    Next

                    If wIsヘッドカウント Then
                        o介護施設_空きベッド数 += 1
                    End If

                    If wIsショートカウント Then
                        oショート_空きベッド数 += 1
                    End If
                End With
            Next

        End Sub

        ''' <summary>
        ''' Builds floor combo entries. Each row gives display text of building name, floor and 階,
        ''' and a value of building, tab, floor, joined by vbCr before going into cSqlString. The
        ''' value uses the same format that the 表示用_Items filter compares 絞込み_フロア情報 against, so a
        ''' chosen combo value can be assigned straight to that filter.
        ''' </summary>
        Public Shared Function Makeフロア情報リスト(ByVal ioリスト As List(Of Myビュー_日常業務デイ_施設系_Data)) As List(Of cComboData)
            Dim wRet As New List(Of cComboData)
            Dim w文字列 As String
            Dim wString() As String
            Dim wSQL As New cSqlString

            For Each wData As Myビュー_日常業務デイ_施設系_Data In ioリスト
                wSQL.Add(c登録_NewType_部屋情報画面.Get建物名称(wData.建物情報) & " " & wData.フロア & "階" & vbCr & _
                         wData.建物情報 & vbTab & wData.フロア, True, "", ",", "")

            Next
            For Each w文字列 In wSQL.List
                ' Text before the first vbCr becomes the display text and text after it the value.
                ' A building name that itself held vbCr would shift the parts.
                wString = Split(w文字列, vbCr)

                wRet.Add(New cComboData(wString(0), wString(1)))
            Next

            Return wRet
        End Function

        ''' <summary>
        ''' Returns this row's stays that touch the month of i対象月_n日: stays starting or ending
        ''' inside it, plus stays spanning its first day. For a March view, a stay from 20 Feb to 5
        ''' Apr is kept by the second test, while one from 1 to 10 Feb is skipped.
        ''' </summary>
        Public Function Make日付情報List(ByVal i対象月_n日 As Date) As List(Of cデータ_予約情報)
            Dim wRet As New List(Of cデータ_予約情報)
            Dim w月初 As Date
            Dim w月末 As Date

            w月初 = d日付関係.月初(i対象月_n日)
            w月末 = d日付関係.月末(w月初)

            For Each w日付情報 As cデータ_予約情報 In 予約情報リスト
                With w日付情報
                    ' AndAlso binds tighter than OrElse, so this reads as start-in-month or
                    ' end-in-month.
                    If w月初 <= .開始日 AndAlso .開始日 <= w月末 OrElse _
                       w月初 <= .終了日 AndAlso .終了日 <= w月末 Then
                    ElseIf .開始日 <= w月初 AndAlso w月初 <= .終了日 Then
                    Else
                        Continue For
                    End If

                    wRet.Add(w日付情報)
                End With
            Next

            Return wRet
        End Function
    End Class
    ''' <summary>
    ''' Orders rows by building, floor, room, then code, using VB string comparison, and sorts
    ''' Nothing first. The header painter depends on this order, because it merges neighbouring rows
    ''' that share a floor or room into one button.
    ''' </summary>
    Private Class sort部屋情報Data
        Implements System.Collections.Generic.IComparer(Of Myビュー_日常業務デイ_施設系_Data)

        Public Function Compare(ByVal x As Myビュー_日常業務デイ_施設系_Data, ByVal y As Myビュー_日常業務デイ_施設系_Data) As Integer Implements System.Collections.Generic.IComparer(Of Myビュー_日常業務デイ_施設系_Data).Compare
            If x Is Nothing Then
                If y Is Nothing Then
                    '一致
                    Return 0
                Else
                    '小さい。
                    Return -1
                End If
            Else
                If y Is Nothing Then
                    '大きい。
                    Return 1
                Else
                    If x.建物情報 < y.建物情報 Then
                        Return -1
                    ElseIf x.建物情報 > y.建物情報 Then
                        Return 1
                    ElseIf x.フロア < y.フロア Then
                        Return -1
                    ElseIf x.フロア > y.フロア Then
                        Return 1
                    ElseIf x.部屋 < y.部屋 Then
                        Return -1
                    ElseIf x.部屋 > y.部屋 Then
                        Return 1
                    ElseIf x.コード < y.コード Then
                        Return -1
                    ElseIf x.コード > y.コード Then
                        Return 1
                    End If
                    Return 0
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' Raised on a double click over the grid when no stay is selected. 行idx is the row's position
    ''' in Items, not in 表示用_Items, and 日付 is the day of the month.
    ''' </summary>
    Public Event _Myビュー背景DoubleClick(ByVal 行idx As Integer, ByVal 日付 As Integer)
    ''' <summary>
    ''' Raised on a double click when the preceding mouse down selected a stay.
    ''' </summary>
    Public Event _My予約情報DoubleClick(ByVal sender As Myビュー_施設利用管理_空床管理, ByVal Selected予約スケジュール As cデータ_予約情報)

    Private mItems As List(Of Myビュー_日常業務デイ_施設系_Data)

    ''' <summary>
    ''' Filters applied whenever 表示用_Items is assigned: floor as building-tab-floor, a number of
    ''' days from 対象日 that must be free, a gender the room's occupants on 対象日 must match, and a
    ''' reading index that a bed's users must match. With all four at their defaults every row is
    ''' shown. Changes take effect at the next Refresh.
    ''' </summary>
    Public 絞込み_フロア情報 As String = ""
    Public 絞込み_期間 As Integer = 0
    Public 絞込み_性別 As en.部屋情報_性別 = en.部屋情報_性別.未定義
    Public 絞込み_よみ As Integer = 0

    Public Property Items() As List(Of Myビュー_日常業務デイ_施設系_Data)
        Get
            ' In design mode the property yields Nothing; otherwise the first read creates an
            ' empty list, so callers may Add to it directly.
            If fc._Isデザインモード() Then
                Return Nothing
            End If

            If mItems Is Nothing Then
                mItems = New List(Of Myビュー_日常業務デイ_施設系_Data)
            End If
            Return mItems
        End Get
        Set(ByVal value As List(Of Myビュー_日常業務デイ_施設系_Data))
            If fc._Isデザインモード() Then
                Exit Property
            End If

            If mItems Is Nothing Then
                mItems = New List(Of Myビュー_日常業務デイ_施設系_Data)
            End If

            ' Assigning Nothing leaves the current rows and the selection as they were.
            If value Is Nothing Then
                Exit Property
            End If

            ' The selection is cleared because the selected stay may belong to none of the new
            ' rows.
            Me.Click利用者 = ""
            Me.Clickスケジュール = Nothing

            ' The scroll range is reset only when the row count changes, so a same-sized list
            ' keeps the scroll position. With 22 visible rows and 30 rows, Maximum becomes 29 and
            ' the bar is enabled because 22 <= 29. With 10 rows, Maximum is 9 and the bar is
            ' disabled.
            If value.Count <> mItems.Count Then
                mItems = New List(Of Myビュー_日常業務デイ_施設系_Data)
                With Me.VScrollBar1
                    .Value = 0
                    .LargeChange = m表示部屋数
                    .Maximum = Math.Max(.Minimum, value.Count - 1)
                    .Enabled = (.LargeChange <= .Maximum)
                End With
            End If
            ' The caller's list is kept by reference and sorted in place, so the caller sees its
            ' own list reordered.
            mItems = value

            mItems.Sort(New sort部屋情報Data)   '並べ替え。

            表示用_Items = mItems
        End Set
    End Property

    Private m表示用_Items As List(Of Myビュー_日常業務デイ_施設系_Data)
    ''' <summary>
    ''' Rows that are actually drawn and hit-tested. Assigning builds a fresh filtered list from
    ''' value; the assigned list itself is never stored.
    ''' </summary>
    Public Property 表示用_Items() As List(Of Myビュー_日常業務デイ_施設系_Data)
        Get
            If fc._Isデザインモード() Then
                Return Nothing
            End If

            Return m表示用_Items
        End Get
        Set(ByVal value As List(Of Myビュー_日常業務デイ_施設系_Data))
            If value Is Nothing Then
                Exit Property
            End If

            m表示用_Items = New List(Of Myビュー_日常業務デイ_施設系_Data)

            For Each wData As Myビュー_日常業務デイ_施設系_Data In value
                ' When every filter is at its default each row passes unchanged. Otherwise the
                ' reading, floor, period and gender checks run in that order, and the first
                ' failing check skips the row.
                If "" = 絞込み_フロア情報 AndAlso _
                   0 = 絞込み_期間 AndAlso _
                   絞込み_性別 = en.部屋情報_性別.未定義 AndAlso _
                   絞込み_よみ = 0 Then

                    m表示用_Items.Add(wData)
                Else

                    ' Reading filter: keeps the row only if at least one of its stays belongs to a
                    ' user whose YomiIndex equals 絞込み_よみ, so a bed with no stays is dropped. Each
                    ' FK_利用者 is resolved through mCashManager.
                    If 0 < 絞込み_よみ Then
                        Dim wReset As String = ""
                        Dim wFind As Boolean = False
                        Dim w利用者情報 As cCashRiyosya

                        For Each w日付 As cデータ_予約情報 In wData.予約情報リスト
                            w利用者情報 = mCashManager.Get利用者情報(w日付.FK_利用者)

                            If w利用者情報.YomiIndex = 絞込み_よみ Then
                                wFind = True
                                Exit For
                            End If
                        Next

                        If Not wFind Then Continue For
                    End If
                    ' The floor key is built in the same building-tab-floor form used for
                    ' 絞込み_フロア情報.
                    If "" <> 絞込み_フロア情報 AndAlso _
                       (wData.建物情報 & vbTab & wData.フロア) <> 絞込み_フロア情報 Then

                        Continue For
                    End If
                    Dim wIsFind As Boolean = False

                    ' Period filter: keeps the row only if no stay covers any of the 絞込み_期間 days
                    ' starting at 対象日. With 絞込み_期間 = 3 and 対象日 on the 10th, a stay touching the
                    ' 12th drops the row, while one starting on the 13th does not.
                    If 0 < 絞込み_期間 Then
                        '期間設定あり
                        wIsFind = True
                        Dim wIndex As Integer

                        For wIndex = 0 To 絞込み_期間 - 1
                            Dim wDate As Date
                            Dim wList As List(Of Myビュー_日常業務デイ_施設系_Data)
                            Dim wData日付 As cデータ_予約情報

                            wDate = DateAdd(DateInterval.Day, wIndex, 対象日)

                            ' A one-item list makes Get予約情報, which searches a list, look only at
                            ' this row.
                            wList = New List(Of Myビュー_日常業務デイ_施設系_Data)
                            wList.Add(wData)
                            wData日付 = wData.Get予約情報(wList, wData.コード, wDate)
                            If wData日付 IsNot Nothing Then
                                wIsFind = False
                                Exit For
                            End If
                        Next

                        If Not wIsFind Then Continue For
                    End If

                    wIsFind = False

                    ' Gender works per room rather than per bed. Every row in value that shares
                    ' building, floor and room with this one is checked for a stay on 対象日, and any
                    ' such stay with a gender other than 絞込み_性別 drops the row. A room with no stay
                    ' that day passes.
                    If 絞込み_性別 <> en.部屋情報_性別.未定義 Then
                        '性別。
                        Dim wYYYYMMDD As Integer = d日付関係.日付D_Int(対象日)
                        wIsFind = True
                        ' This walks value, the unfiltered list, so beds already removed by the
                        ' other filters still decide the room's gender.
                        For Each w部屋 As Myビュー_日常業務デイ_施設系_Data In value
                            With w部屋
                                If wData.建物情報 = .建物情報 AndAlso _
                                   wData.フロア = .フロア AndAlso _
                                   wData.部屋 = .部屋 Then
                                    '同じ部屋。
                                    Dim wList As New List(Of Myビュー_日常業務デイ_施設系_Data)
                                    Dim w日付情報 As cデータ_予約情報

                                    wList.Add(w部屋)
                                    w日付情報 = wList(0).Get予約情報(wList, wList(0).コード, 対象日)
                                    If w日付情報 IsNot Nothing Then
                                        If w日付情報.en性別 <> 絞込み_性別 Then
                                            wIsFind = False
                                            Exit For
                                        End If
                                    Else
                                        '予約情報なし。
                                    End If
                                End If
                            End With
                        Next

                        If Not wIsFind Then Continue For
                    End If

                    m表示用_Items.Add(wData)
                End If
            Next
        End Set
    End Property

    ''' <summary>
    ''' Shadows Control.Refresh. It reapplies the filters to Items before repainting the day strip,
    ''' header column and grid, so filter changes made by a caller only show after this is called.
    ''' </summary>
    Public Shadows Sub Refresh()
        表示用_Items = Items

        Me.picゲージ.Refresh()
        Me.pic見出し1.Refresh()
        Me.picスケジュール1.Refresh()
    End Sub

    Private m対象日 As DateTime
    Public Property 対象日() As DateTime
        Get
            Return m対象日
        End Get
        Set(ByVal value As DateTime)
            ' The date is passed through d日付関係.西暦YMD and back through CDate before it is stored.
            ' The time-axis marker is then placed for today, so it shows only while the viewed
            ' month matches today's month. Setting 対象日 does not repaint on its own.
            m対象日 = CDate(d日付関係.西暦YMD(value))
            Set時間軸(d日付関係.当日)
        End Set
    End Property
    Private mビュー_開始時間 As Integer = 0
    Public ReadOnly Property _Myビュー開始時間() As Integer
        Get
            Return mビュー_開始時間
        End Get
    End Property

    ''' <summary>
    ''' mDayWidth is the pixel width of a day column, set to 21 in New. mDayHeight is the pixel
    ''' height of one bed row, and m表示部屋数 is how many rows fit on screen. Mouse handlers turn a
    ''' pixel into day Fix(x / mDayWidth) + 1 and row VScrollBar1.Value + Fix(y / mDayHeight).
    ''' </summary>
    Private mDayWidth As Integer = 0
    Private mDayHeight As Integer = 17
    Private m表示部屋数 As Integer = 22

    ''' <summary>
    ''' Holds the same 21 as a Double. The left-position calculations use it, while bar widths use
    ''' mDayWidth.
    ''' </summary>
    Private m1日当りのドット数 As Double
    ''' <summary>
    ''' Widths of the floor and room parts of the header column. The header painter raises the room
    ''' width to 120, so positions derived from it shift after the first paint.
    ''' </summary>
    Private m見出し_フロアWidth As Integer = 50
    Private m見出し_部屋Width As Integer = 80

    ''' <summary>
    ''' Stay chosen by the last mouse down. The grid outlines it in blue, and a double click raises
    ''' the stay event for it.
    ''' </summary>
    Private mSelectedスケジュール As cデータ_予約情報
    Private mSelected利用者 As String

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


    ''-------見出し画風---------

    'テキスト色 
    'ボタン表面色 
    '明影色 
    '暗影色 

    Public ReadOnly Property Colorフロア文字色() As System.Drawing.Color
        Get
            ' In design mode every colour property here returns white; at run time floor text is
            ' black.
            If fc._Isデザインモード() Then
                Return Color.White
            Else
                Return Color.Black
            End If
        End Get
    End Property

    Public ReadOnly Property Colorフロア表面色() As Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            End If

            Return Color.FromArgb(230, 230, 230)
        End Get
    End Property
    Public ReadOnly Property Colorフロア明影色() As Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            End If

            Return Color.FromArgb(255, 255, 255)
        End Get
    End Property
    Public ReadOnly Property Colorフロア暗影色() As Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            End If

            Return Color.FromArgb(153, 153, 153)
        End Get
    End Property

    ''' <summary>
    ''' Declared Default, so indexing the control by a gender reads the room text colour. The gender
    ''' does not change the result.
    ''' </summary>
    Default Public ReadOnly Property Color部屋文字色(ByVal 性別 As en.部屋情報_性別) As System.Drawing.Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            Else
                Return Color.Black
            End If
        End Get
    End Property
    Public ReadOnly Property Color部屋表面色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            End If

            Dim wString As String

            ' Reads an R,G,B string from color.ini under section V4空床管理, with a key of 部屋表面色_ plus
            ' the enum name, such as 部屋表面色_男性. An empty result falls back to the built-in triple.
            wString = PropIni.GetString("V4空床管理", "部屋表面色_" & 性別.ToString(), "color.ini")
            If "" = wString Then
                wString = "164,203,247"
            End If

            Return PropIni.ToRGB(wString, 255)
        End Get
    End Property
    Public ReadOnly Property Color部屋明影色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            End If

            Dim wString As String

            ' Same lookup as the face colour, with key prefix 部屋明影色_ and its own fallback triple.
            wString = PropIni.GetString("V4空床管理", "部屋明影色_" & 性別.ToString(), "color.ini")
            If "" = wString Then
                wString = "205,253,255"
            End If

            Return PropIni.ToRGB(wString, 255)
        End Get
    End Property
    Public ReadOnly Property Color部屋暗影色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            End If

            Dim wString As String

            ' Same lookup again, with key prefix 部屋暗影色_.
            wString = PropIni.GetString("V4空床管理", "部屋暗影色_" & 性別.ToString(), "color.ini")
            If "" = wString Then
                wString = "123,152,185"
            End If

            Return PropIni.ToRGB(wString, 255)
        End Get
    End Property


    Public ReadOnly Property Colorベッド文字色() As System.Drawing.Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            Else
                Return Color.Black
            End If
        End Get
    End Property

    Public ReadOnly Property Colorベッド表面色() As Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            End If

            ' Bed buttons reuse the floor button colours, so changing a floor colour changes the
            ' bed colours too.
            Return Colorフロア表面色
        End Get
    End Property
    Public ReadOnly Property Colorベッド明影色() As Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            End If

            Return Colorフロア明影色
        End Get
    End Property
    Public ReadOnly Property Colorベッド暗影色() As Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            End If

            Return Colorフロア暗影色
        End Get
    End Property


    ''' <summary>
    ''' Both arguments are ignored; stay text is always black.
    ''' </summary>
    Public Function Colorスケジュール文字色(ByVal is予約確定 As Boolean, ByVal 性別 As en.部屋情報_性別) As Color
        Return Color.Black
    End Function
    ''' <summary>
    ''' The key prefix is スケジュール for confirmed stays and 予約中 for unconfirmed ones, so each state and
    ''' gender pair can have its own entry; an unconfirmed stay for 女性 reads 予約中表面色_女性. The Select
    ''' Case holds only Case Else, so every gender shares one fallback.
    ''' </summary>
    Public Function Colorスケジュール表面色(ByVal is予約確定 As Boolean, ByVal 性別 As en.部屋情報_性別) As Color
        Dim wString As String
        Dim w状態 As String

        w状態 = "スケジュール"
        If Not is予約確定 Then
            w状態 = "予約中"
        End If

        wString = PropIni.GetString("V4空床管理", w状態 & "表面色_" & 性別.ToString(), "color.ini")
        If "" = wString Then
            Select Case 性別
                Case Else
                    wString = "164,203,247"
            End Select
        End If

        Return PropIni.ToRGB(wString, 255)
    End Function
    ''' <summary>
    ''' Same scheme as the face colour, with 明影色 in the key.
    ''' </summary>
    Public Function Colorスケジュール明影色(ByVal is予約確定 As Boolean, ByVal 性別 As en.部屋情報_性別) As Color
        Dim wString As String
        Dim w状態 As String

        w状態 = "スケジュール"
        If Not is予約確定 Then
            w状態 = "予約中"
        End If

        wString = PropIni.GetString("V4空床管理", w状態 & "明影色_" & 性別.ToString(), "color.ini")
        If "" = wString Then
            Select Case 性別
                Case Else
                    wString = "205,253,255"
            End Select
        End If

        Return PropIni.ToRGB(wString, 255)
    End Function
    ''' <summary>
    ''' Same scheme, with 暗影色 in the key.
    ''' </summary>
    Public Function Colorスケジュール暗影色(ByVal is予約確定 As Boolean, ByVal 性別 As en.部屋情報_性別) As Color
        Dim wString As String
        Dim w状態 As String

        w状態 = "スケジュール"
        If Not is予約確定 Then
            w状態 = "予約中"
        End If

        wString = PropIni.GetString("V4空床管理", w状態 & "暗影色_" & 性別.ToString(), "color.ini")
        If "" = wString Then
            Select Case 性別
                Case Else
                    wString = "123,152,185"
            End Select
        End If

        Return PropIni.ToRGB(wString, 255)
    End Function

    ''----------------------

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        m1日当りのドット数 = 21
        ' The Double 21 converts to the Integer column width used for every day column.
        mDayWidth = m1日当りのドット数

        Dim wトータン高さ As Integer
        Dim wトータン幅 As Integer

        Dim w見出し部分x As Integer = 245

        ' Room for 31 day columns plus the 245-pixel header column and the scroll bar. With a
        ' 17-pixel scroll bar that is 21 * 31 + 245 + 17 = 913 pixels.
        wトータン幅 = mDayWidth * 31 + w見出し部分x + Me.VScrollBar1.Width


        'ヘッダー。

        With Me.picゲージ
            .Left = 0
            .Width = wトータン幅
            .Top = 0
            ' Two 19-pixel text lines, one for the day number and one for the weekday initial,
            ' giving 38 pixels.
            .Height = 19 * 2

            .BackColor = Color.FromArgb(215, 215, 215)
        End With

        'フォーム。
        wトータン高さ = mDayHeight * m表示部屋数 + Me.picゲージ.Height


        With Me
            .Width = wトータン幅
            .Height = wトータン高さ

            .BackColor = Color.FromArgb(215, 215, 215)
        End With

        With Me.Panel1
            .Left = 0
            .Width = wトータン幅
            .Top = Me.picゲージ.Height
            .Height = wトータン高さ - .Top

            .BackColor = Color.FromArgb(215, 215, 215)
        End With


        With Me.pic見出し1
            .Left = 0
            .Top = 0
            .Height = Me.Panel1.Height
            .Width = w見出し部分x

            .BackColor = Color.FromArgb(215, 215, 215)
        End With
        With Me.picスケジュール1
            .Left = Me.pic見出し1.Width
            .Top = Me.pic見出し1.Top
            ' The grid takes what is left between the header column and the scroll bar, which is
            ' the 651 pixels of 31 day columns.
            .Width = wトータン幅 - .Left - Me.VScrollBar1.Width
            .Height = Me.pic見出し1.Height
        End With

        With Me.VScrollBar1
            .Left = Me.Panel1.Width - Me.VScrollBar1.Width
            .Top = Me.pic見出し1.Top
            .Height = Me.picスケジュール1.Height

            .Value = 0
            .Minimum = 0
            ' Starts at half the visible rows. The Items setter later sets it to the full m表示部屋数
            ' once the row count changes.
            .LargeChange = Fix(m表示部屋数 / 2)
            .SmallChange = 1
            .Enabled = False
        End With

        ' Design mode uses the clock directly; at run time the date comes from d日付関係.当日.
        If fc._Isデザインモード() Then
            Me.対象日 = Now
        Else
            Me.対象日 = d日付関係.当日
        End If
    End Sub

    Private Sub Myビュー_日常業務デイ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub


    ''' <summary>
    ''' Draws day numbers from 1 to the viewed month's last day, with the weekday initial beneath
    ''' each. The hovered day's column gets a white background, and the column whose number equals
    ''' 対象日's day gets a light grey one.
    ''' </summary>
    Private Sub picゲージ_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picゲージ.Paint
        Dim gr As Graphics = e.Graphics
        Dim j As Integer
        Dim wDisp_Left As Integer = 0
        Dim wDisp_Top As Integer = 7
        Dim w対象Date As Date

        w対象Date = 対象日
        For j = 1 To d日付関係.日付D_Int(d日付関係.月末(w対象Date))
            Dim w本日string As String
            Dim k As Integer = j
            Dim w抵抗アップ As Integer
            Dim wColor人字 As Color
            Dim w曜日 As String
            Dim w表示X座標 As Integer

            ' Centres text in a 21-pixel column: Fix((21 - 10) / 2) = 5, plus 3, so day 1's anchor
            ' is the grid's left edge plus 8. The text itself is drawn 5 pixels left of that.
            wDisp_Left = Me.picスケジュール1.Left + (j - 1) * mDayWidth + Fix((mDayWidth - 10) / 2) + 3


            wColor人字 = Color.White

            ' mEvent日付 is nonzero only while the pointer is over the grid, because leaving the
            ' grid resets it to 0.
            If j = mEvent日付 OrElse _
               j = d日付関係.日付D_Int(w対象Date) Then

                Dim wColor背景 As Color = Color.White
                If j <> mEvent日付 Then
                    wColor背景 = Color.FromArgb(240, 240, 240)
                End If

                w抵抗アップ = Me.picスケジュール1.Left + (j - 1) * mDayWidth

                gグラフィック関係.draw四角形_塗りつぶし _
                    (gr, w抵抗アップ, 4, _
                    w抵抗アップ + mDayWidth - 1, picゲージ.Height - 1, _
                          wColor背景, wColor背景, 1)

            End If


            ' A leading space followed by keeping the last two characters right-aligns the number:
            ' day 7 becomes " 7" and day 23 becomes "23".
            w本日string = " " & k
            wColor人字 = Color.Black

            If j <> mEvent日付 AndAlso _
               j = d日付関係.日付D_Int(w対象Date) Then

            End If

            gグラフィック関係.draw文字列(gr, wDisp_Left - 5, wDisp_Top, Mid(w本日string, (Len(w本日string) - 2) + 1), wColor人字)

            '曜日

            wColor人字 = Color.Black
            If j <> mEvent日付 AndAlso _
               j = d日付関係.日付D_Int(w対象Date) Then

            End If

            ' The first character of the weekday name picks the colour: 土 is blue, 日 is dark red,
            ' and other days stay black.
            w曜日 = Mid(d日付関係.曜日_String(DateSerial(Year(w対象Date), Month(w対象Date), j)), 1, 1)

            If w曜日 = "土" Then
                wColor人字 = Color.Blue

                If j <> mEvent日付 AndAlso _
                   j = d日付関係.日付D_Int(w対象Date) Then
                End If
            ElseIf w曜日 = "日" Then
                wColor人字 = Color.FromArgb(&HC0, 0, 0)

                If j <> mEvent日付 AndAlso _
                   j = d日付関係.日付D_Int(w対象Date) Then
                End If
            End If


            w表示X座標 = 0
            ' Single-digit days nudge the weekday initial 2 pixels right to line up with the
            ' narrower number.
            If j < 10 Then w表示X座標 = 2


            gグラフィック関係.draw文字列(gr, wDisp_Left - 5 + w表示X座標, wDisp_Top + 14, w曜日, wColor人字)

        Next


    End Sub

    Private Sub pic部屋1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.ToolTip1.Hide(Me.pic見出し1)
    End Sub

    ''' <summary>
    ''' Last pointer position at which the header tooltip was shown, so a still pointer does not
    ''' re-show it.
    ''' </summary>
    Private m部屋ToolTipX As Integer = 0
    Private m部屋ToolTipY As Integer = 0
    ''' <summary>
    ''' Shows the bed name as a tooltip only while the pointer is past the floor and room parts of a
    ''' displayed row; anywhere else the tooltip is hidden. The threshold is 50 + 80 = 130 pixels
    ''' before the first header paint and 170 after, since that paint widens the room part to 120.
    ''' </summary>
    Private Sub pic部屋1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic見出し1.MouseMove
        Dim w数字 As Integer
        Dim i As Integer

        i = Fix(e.Y / mDayHeight)

        w数字 = Me.VScrollBar1.Value + i

        '表示範囲内でない場合。
        If 0 > w数字 OrElse w数字 >= 表示用_Items.Count Then
        Else
            If e.X > m見出し_フロアWidth + m見出し_部屋Width Then
                GoTo TOOLTIP_DISPLAY
            End If
        End If

        'toolTIP非表示
        m部屋ToolTipX = 0
        Me.ToolTip1.Hide(Me.pic見出し1)
        Return

TOOLTIP_DISPLAY:

        Me.pic見出し1.Focus()

        'ツールチップも表示させます
        If e.X <> m部屋ToolTipX OrElse _
           e.Y <> m部屋ToolTipY Then
            'マウスカーソルが動いた。

            '表示する。
            m部屋ToolTipX = e.X
            m部屋ToolTipY = e.Y

            Dim w部屋説明 As String = ""

            Dim wData As Myビュー_日常業務デイ_施設系_Data = 表示用_Items(w数字)

            w部屋説明 = wData.ベッド名称

            Me.ToolTip1.Show(w部屋説明, Me.pic見出し1, e.X + 5, e.Y + 10)
        End If
    End Sub

    ''' <summary>
    ''' Paints the header column in passes over the visible rows, each pass running one step past
    ''' the last row. The floor and room passes extend the current button while rows share a key and
    ''' draw it when the key changes or the rows run out. The bed pass draws each row's button one
    ''' step late. A last pass fills rows beyond the end of 表示用_Items with blank buttons.
    ''' </summary>
    Private Sub pic部屋1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic見出し1.Paint
        Dim wFont_Gothic As Font

        If fc._Isデザインモード() Then
            Exit Sub
        End If

        If Me.表示用_Items Is Nothing Then
            Exit Sub
        End If

        Dim gr As Graphics = e.Graphics

        wFont_Gothic = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)

        Dim w見出し_性別Width As Integer = 75

        ' vbTab marks that no run has started yet, so the first row always joins rather than
        ' flushing.
        Dim wPrev_フロア As String = vbTab
        Dim wPrev部屋 As String = vbTab
        Dim w開始Y As Integer = 0
        Dim w高さ As Integer = 0
        Dim w性別 As en.部屋情報_性別 = en.部屋情報_性別.未定義
        Dim i As Integer
        Dim j As Integer

        ' Going one step past the visible rows lets the final run be flushed when i reaches
        ' m表示部屋数.
        For i = 0 To m表示部屋数
            j = Me.VScrollBar1.Value + i

            If i < m表示部屋数 AndAlso j < 表示用_Items.Count AndAlso _
               (vbTab = wPrev_フロア OrElse _
                wPrev_フロア = 表示用_Items(j).建物情報 & vbTab & 表示用_Items(j).フロア) Then

            Else
                Dim wFloorData As New xData.g3D_Data
                Dim w分割() As String

                With wFloorData
                    .Isグラデーション = False
                    .表面色 = Me.Colorフロア表面色
                    .明影色 = Me.Colorフロア明影色
                    .暗影色 = Me.Colorフロア暗影色

                    .文字フォント = wFont_Gothic
                    .文字色 = Me.Colorフロア文字色
                    .文字表示位置 = en.表示位置.センタリング

                    w分割 = Split(wPrev_フロア, vbTab)
                    ' The flushed key is split back into building and floor, and the building code
                    ' is turned into its name for the label.
                    .文字列 = c登録_NewType_部屋情報画面.Get建物名称(w分割(0)) & "" & w分割(1) & "階"
                End With
                ' The top is pulled up one pixel, but not above 0, so neighbouring floor buttons
                ' share a border line.
                gグラフィック関係.draw3Dボタン(gr, 0, Math.Max(0, w開始Y - 1), _
                                                    m見出し_フロアWidth + 0, w開始Y + w高さ - 1, wFloorData)

                '新たな始まり
                w開始Y = i * mDayHeight - 0
                w高さ = 0
            End If

            If i = m表示部屋数 OrElse _
               表示用_Items.Count <= j Then
                Exit For
            End If

            wPrev_フロア = 表示用_Items(j).建物情報 & vbTab & 表示用_Items(j).フロア

            w高さ += mDayHeight
        Next

        wPrev部屋 = vbTab
        w開始Y = 0
        w高さ = 0
        w性別 = en.部屋情報_性別.未定義

        For i = 0 To m表示部屋数
            j = Me.VScrollBar1.Value + i

            ' Room runs compare only 部屋, so they rely on the sort keeping each room's beds
            ' together.
            If i < m表示部屋数 AndAlso j < 表示用_Items.Count AndAlso _
               (vbTab = wPrev部屋 OrElse _
                wPrev部屋 = 表示用_Items(j).部屋) Then

            Else
                If 0 < w高さ Then

                    Dim wRoomData As New xData.g3D_Data

                    With wRoomData
                        .Isグラデーション = False
                        If w性別 = en.部屋情報_性別.未定義 Then
                            w性別 = en.部屋情報_性別.不明
                        End If
                        .表面色 = Me.Color部屋表面色(w性別)
                        .明影色 = Me.Color部屋明影色(w性別)
                        .暗影色 = Me.Color部屋暗影色(w性別)

                        .文字フォント = wFont_Gothic
                        .文字色 = Me.Color部屋文字色(w性別)
                        .文字表示位置 = en.表示位置.左寄せ

                        ' The room label is cut to 16 half-width characters after a leading space.
                        .文字列 = " " & s文字関係.Mid_半角文字数指定(wPrev部屋, 16, False)
                        ' Set on every paint. Both the bed column's position and the header
                        ' tooltip threshold follow this value.
                        Me.m見出し_部屋Width = 120
                        gグラフィック関係.draw3Dボタン(gr, Me.m見出し_フロアWidth + 1, w開始Y, _
                                                            Me.m見出し_フロアWidth + Me.m見出し_部屋Width + 0, w開始Y + w高さ - 1, wRoomData)
                    End With


                End If


                '新たな始まり
                w開始Y = i * mDayHeight
                w高さ = 0
                w性別 = en.部屋情報_性別.未定義

            End If
            If i = m表示部屋数 OrElse _
               表示用_Items.Count <= j Then
                Exit For
            End If


            Dim wHeya_Data As Myビュー_日常業務デイ_施設系_Data = 表示用_Items(j)
            ' A one-item list confines Get予約情報 to this bed.
            Dim w日付情報List As New List(Of Myビュー_日常業務デイ_施設系_Data)

            w日付情報List.Add(wHeya_Data)

            ' The room's gender comes from the first stay found in the viewed month's days on the first of
            ' its beds that has one. A bed of the same room with a stay of another gender turns it
            ' to 不明, and a room with no stay is drawn as 不明.
            If w性別 = en.部屋情報_性別.未定義 Then

                Dim d As Integer
                For d = 1 To d日付関係.日付D_Int(d日付関係.月末(対象日))
                    Dim w対象日 As Date = DateSerial(Year(対象日), Month(対象日), d)
                    Dim w予約 As cデータ_予約情報
                    w予約 = wHeya_Data.Get予約情報(w日付情報List, wHeya_Data.コード, w対象日)
                    If w予約 IsNot Nothing Then
                        w性別 = w予約.en性別
                        Exit For
                    End If
                Next
            End If

            If en.部屋情報_性別.男性 = w性別 Then
                Dim d As Integer
                For d = 1 To d日付関係.日付D_Int(d日付関係.月末(対象日))
                    Dim w対象日 As Date = DateSerial(Year(対象日), Month(対象日), d)
                    Dim w予約 As cデータ_予約情報
                    w予約 = wHeya_Data.Get予約情報(w日付情報List, wHeya_Data.コード, w対象日)
                    If w予約 IsNot Nothing Then
                        If w予約.en性別 <> en.部屋情報_性別.男性 Then
                            w性別 = en.部屋情報_性別.不明
                            Exit For
                        End If
                    End If
                Next
            ElseIf en.部屋情報_性別.女性 = w性別 Then
                Dim d As Integer
                For d = 1 To d日付関係.日付D_Int(d日付関係.月末(対象日))
                    Dim w対象日 As Date = DateSerial(Year(対象日), Month(対象日), d)
                    Dim w予約 As cデータ_予約情報
                    w予約 = wHeya_Data.Get予約情報(w日付情報List, wHeya_Data.コード, w対象日)
                    If w予約 IsNot Nothing Then
                        If w予約.en性別 <> en.部屋情報_性別.女性 Then
                            w性別 = en.部屋情報_性別.不明
                            Exit For
                        End If
                    End If
                Next
            End If

            wPrev部屋 = 表示用_Items(j).部屋

            w高さ += mDayHeight
        Next

        wPrev部屋 = vbTab
        w開始Y = 0
        w高さ = 0

        ' Each row is its own run here. A row's button is drawn on the following iteration, so the
        ' row being drawn is j - 1, which is why the hover highlight compares j - 1 with
        ' mEvent行Idx.
        For i = 0 To m表示部屋数
            j = Me.VScrollBar1.Value + i

            If 0 < w高さ Then
                Dim wBedData As New xData.g3D_Data

                With wBedData
                    .Isグラデーション = False
                    .表面色 = Me.Colorベッド表面色
                    ' AliceBlue marks the bed of the row under the pointer in the grid.
                    If j - 1 = mEvent行Idx Then
                        .表面色 = Color.AliceBlue
                    End If
                    .明影色 = Me.Colorベッド明影色
                    .暗影色 = Me.Colorベッド暗影色

                    .文字フォント = wFont_Gothic
                    .文字色 = Me.Colorベッド文字色
                    .文字表示位置 = en.表示位置.センタリング

                    .文字列 = wPrev部屋
                End With
                gグラフィック関係.draw3Dボタン(gr, m見出し_フロアWidth + m見出し_部屋Width + 1, w開始Y, _
                                                    m見出し_フロアWidth + m見出し_部屋Width + w見出し_性別Width - 1, w開始Y + w高さ - 1, wBedData)
            End If
            '新たな始まり
            w開始Y = i * mDayHeight
            w高さ = 0

            If i = m表示部屋数 OrElse _
               表示用_Items.Count <= j Then
                Exit For
            End If

            ' The bed label is cut to 11 half-width characters.
            wPrev部屋 = fc.s文字関係.Mid_半角文字数指定(表示用_Items(j).ベッド名称, 11, True)

            w高さ += mDayHeight
        Next

        ' Rows past the end of the data get flat blank buttons across the whole header width, so a
        ' short list does not leave stale pixels.
        For i = 0 To m表示部屋数 - 1
            Dim w数字 As Integer

            w数字 = Me.VScrollBar1.Value + i

            If 表示用_Items.Count <= w数字 Then
                Dim wBedData As New xData.g3D_Data

                With wBedData
                    .Isグラデーション = False
                    .表面色 = Me.Colorベッド表面色
                    .明影色 = Me.Colorベッド表面色
                    .暗影色 = Color.FromArgb(&H99, &H99, &H99)

                    .文字フォント = wFont_Gothic
                    .文字色 = Me.Colorベッド表面色
                    .文字表示位置 = en.表示位置.センタリング

                    .文字列 = ""
                End With
                gグラフィック関係.draw3Dボタン(gr, 0, mDayHeight * i + 0, _
                                                    Me.pic見出し1.Width - 1, mDayHeight * i + mDayHeight - 1, wBedData)

            End If
        Next
        ' A new font is created on each paint and released here.
        wFont_Gothic.Dispose()
    End Sub

    ''' <summary>
    ''' Day of month and display-row index under the pointer in the grid. Mouse move sets them;
    ''' leaving the grid resets them to 0 and -1. The day strip and bed column read them to
    ''' highlight.
    ''' </summary>
    Private mEvent日付 As Integer = 0
    Private mEvent行Idx As Integer = -1

    ''' <summary>
    ''' If the mouse down before this double click selected a stay, only the stay event is raised.
    ''' Otherwise, when the hovered row exists and its day is within the month, the background event
    ''' is raised with the row's Items index.
    ''' </summary>
    Private Sub picスケジュール1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles picスケジュール1.MouseDoubleClick

        Dim w数字 As Integer
        Dim i As Integer

        i = Fix(e.Y / mDayHeight)

        w数字 = Me.VScrollBar1.Value + i

        If Me.mSelectedスケジュール IsNot Nothing Then
            RaiseEvent _My予約情報DoubleClick(Me, mSelectedスケジュール)
            Return
        End If

        ' x beyond the last day of a short month still yields a day number, hence the upper bound
        ' on the day.
        If 0 <= mEvent行Idx AndAlso _
           mEvent行Idx < 表示用_Items.Count AndAlso _
           mEvent日付 <= d日付関係.日付D_Int(d日付関係.月末(対象日)) Then

            ' Items and 表示用_Items hold the same row objects, so reference equality maps a filtered
            ' row back to its unfiltered index.
            For i = 0 To Me.Items.Count - 1
                If 表示用_Items(mEvent行Idx).Equals(Me.Items(i)) Then
                    RaiseEvent _Myビュー背景DoubleClick(i, mEvent日付)
                    Exit For
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Clears the hover state and repaints the day strip and header so their highlights disappear.
    ''' </summary>
    Private Sub picスケジュール1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picスケジュール1.MouseLeave
        Me.ToolTip1.Hide(Me.picスケジュール1)

        'picスケジュールから離れる。
        mEvent日付 = 0
        mEvent行Idx = -1
        picゲージ.Refresh()
        pic見出し1.Refresh()
    End Sub
    ''' <summary>
    ''' Selects the first stay whose bar covers the pressed point on that row, or clears the
    ''' selection. The grid is repainted so the blue outline moves.
    ''' </summary>
    Private Sub picスケジュール1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseDown
        Dim wResult As List(Of cデータ_予約情報)

        mSelected利用者 = ""
        pic見出し1.Refresh()

        wResult = find(e.X, e.Y)

        mSelectedスケジュール = Nothing
        If 0 < wResult.Count Then
            mSelectedスケジュール = wResult(0)
        End If

        picスケジュール1.Refresh()
    End Sub
    Private mスケジュールToolTipX As Integer = 0
    Private mスケジュールToolTipY As Integer = 0

    ''' <summary>
    ''' Converts the pointer into a day and a display row and repaints the day strip and header when
    ''' either changes. With Value 5 and the pointer at (50, 40): Fix(50 / 21) + 1 = 3 and 5 +
    ''' Fix(40 / 17) = 7.
    ''' </summary>
    Private Sub picスケジュール1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseMove
        Dim w数字 As Integer
        Dim i As Integer
        Dim wResult As List(Of cデータ_予約情報)
        Dim w選択日 As Integer

        i = Fix(e.Y / mDayHeight)
        w数字 = Me.VScrollBar1.Value + i
        w選択日 = Fix(e.X / mDayWidth) + 1

        If mEvent日付 <> w選択日 OrElse _
           mEvent行Idx <> w数字 Then
            mEvent日付 = w選択日
            mEvent行Idx = w数字

            picゲージ.Refresh()
            pic見出し1.Refresh()
        End If

        '表示範囲内でない場合。
        If 0 > w数字 OrElse w数字 >= 表示用_Items.Count Then
            Me.ToolTip1.Hide(Me.picスケジュール1)
            Exit Sub
        End If

        Me.picスケジュール1.Focus()

        ' The tooltip appears only when at least one stay bar is under the pointer.
        wResult = find(e.X, e.Y)

        If 0 = wResult.Count Then
            Me.ToolTip1.Hide(Me.picスケジュール1)
            Exit Sub
        End If

        'ツールチップも表示させます
        If e.X <> mスケジュールToolTipX OrElse _
           e.Y <> mスケジュールToolTipY Then

            'マウスカーソルが動いた。
            mスケジュールToolTipX = e.X
            mスケジュールToolTipY = e.Y

            '表示する。
            Dim w部屋説明 As String = ""
            Dim w送迎 As String = ""
            Dim w迎え As String = ""
            Dim w開始Data As cデータ_予約情報
            Dim w終了Data As cデータ_予約情報

            w部屋説明 = ""

            ' When two stays meet on the hovered day, the tooltip lists the one ending first and
            ' then the one starting. Take A from the 1st to the 10th and B from the 10th to the
            ' 20th: either order in wResult ends with A in w終了Data and B in w開始Data. Any third
            ' match is ignored.
            w開始Data = wResult(0)
            w終了Data = wResult(0)
            If 1 < wResult.Count Then
                w開始Data = wResult(1)

                If w終了Data.終了日 > w開始Data.開始日 Then
                    w終了Data = wResult(1)
                    w開始Data = wResult(0)
                End If
            End If

            With w終了Data
                ' 迎え or 送迎 adds a pick-up mark after the start date; 送り or 送迎 adds a drop-off mark
                ' after the end.
                If .en送迎区分 = en.送迎加算_タイプ.迎え OrElse _
                   .en送迎区分 = en.送迎加算_タイプ.送迎 Then
                    w迎え = "(迎)"
                End If
                If .en送迎区分 = en.送迎加算_タイプ.送り OrElse _
                   .en送迎区分 = en.送迎加算_タイプ.送迎 Then
                    w送迎 = "(送)"
                End If

                Dim w終了Str As String = "(無期限)"
                ' #12/31/2099# is treated as an open end and shown as (無期限).
                If #12/31/2099# <> .終了日 Then
                    w終了Str = d日付関係.和暦YMD(.終了日, False)
                End If
                w部屋説明 &= .利用者名 & " " & d日付関係.和暦YMD(.開始日, False) & w迎え & "～" & w終了Str & w送迎
                ' Room transfers into or out of this stay add a line naming the other room and
                ' bed.
                If "" <> ._p転室元_部屋ベッド情報 Then
                    w部屋説明 &= vbCr
                    w部屋説明 &= "転室【" & ._p転室元_部屋ベッド情報 & "】から"
                End If
                If "" <> ._p転室先_部屋ベッド情報 Then
                    w部屋説明 &= vbCr
                    w部屋説明 &= "転室【" & ._p転室先_部屋ベッド情報 & "】へ"
                End If

            End With

            If 1 < wResult.Count Then
                With w開始Data
                    w迎え = ""
                    w送迎 = ""
                    If .en送迎区分 = en.送迎加算_タイプ.迎え OrElse _
                       .en送迎区分 = en.送迎加算_タイプ.送迎 Then
                        w迎え = "(迎)"
                    End If
                    If .en送迎区分 = en.送迎加算_タイプ.送り OrElse _
                       .en送迎区分 = en.送迎加算_タイプ.送迎 Then
                        w送迎 = "(送)"
                    End If

                    w部屋説明 &= vbCr
                    Dim w終了Str As String = "(無期限)"
                    If #12/31/2099# <> .終了日 Then
                        w終了Str = d日付関係.和暦YMD(.終了日, False)
                    End If
                    w部屋説明 &= .利用者名 & " " & d日付関係.和暦YMD(.開始日, False) & w迎え & "～" & w終了Str & w送迎
                End With
            End If

            Me.ToolTip1.Show(w部屋説明, Me.picスケジュール1, e.X + 5, e.Y + 10)
        End If

    End Sub

    ''' <summary>
    ''' Hit test: returns every stay on the display row at y whose bar covers x, with both edges
    ''' inclusive. Two stays sharing a day both match at that day, which the tooltip and the bar
    ''' painter use to detect neighbours. Stays outside the month get left and width of -1 and
    ''' therefore never match.
    ''' </summary>
    Private Function find(ByVal x As Integer, ByVal y As Integer) As List(Of cデータ_予約情報)
        Dim wRet As New List(Of cデータ_予約情報)
        Dim wIdx As Integer
        Dim j As Integer

        j = Fix(y / mDayHeight)
        wIdx = Me.VScrollBar1.Value + j

        If wIdx < 表示用_Items.Count Then
            For Each wData As cデータ_予約情報 In 表示用_Items(wIdx).予約情報リスト
                Dim wLeft As Integer = 0
                Dim wWidth As Integer = 0

                Call calc日付To座標Left_Width(wData.開始日, wData.終了日, wLeft, wWidth)

                If wLeft <= x AndAlso _
                   x <= wLeft + wWidth Then
                    wRet.Add(wData)
                End If
            Next
        End If

        Return wRet
    End Function


    ''' <summary>
    ''' Draws the grid background and then the grid lines: light lines, then dark lines one pixel up
    ''' or left for an engraved look, and corner dots. After that, each visible row's stays that
    ''' touch the month are drawn as bars, with each name trimmed to fit its bar.
    ''' </summary>
    Private Sub picスケジュール1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picスケジュール1.Paint
        If fc._Isデザインモード() Then
            Exit Sub
        End If

        Dim wFont_Gothic As Font

        Dim j As Integer

        Dim gr As Graphics = e.Graphics

        Dim wFloorData As New xData.g3D_Data

        wFloorData.Isグラデーション = False
        wFloorData.表面色 = Color.FromArgb(230, 230, 230)
        wFloorData.明影色 = Color.White
        wFloorData.暗影色 = Color.FromArgb(153, 153, 153)

        gグラフィック関係.draw3D矩形(gr, 0, 0, picスケジュール1.Width - 1, picスケジュール1.Height - 1, wFloorData)

        '横線
        For j = 1 To m表示部屋数 - 1 + 1
            Dim yDisp_Top As Integer = j * mDayHeight

            gグラフィック関係.draw直線(gr, _
                        0, _
                        yDisp_Top, _
                        picスケジュール1.Width - 1 - 1, yDisp_Top _
                        , wFloorData.明影色, 1)
        Next

        '縦線
        For j = 1 To 31
            Dim xDisp_Left As Integer = j * mDayWidth

            gグラフィック関係.draw直線(gr, _
                        xDisp_Left, 0, _
                        xDisp_Left, picスケジュール1.Height - 1 - 1 _
                        , wFloorData.明影色, 1)
        Next

        '横線
        For j = 1 To m表示部屋数
            Dim yDisp_Top As Integer = j * mDayHeight - 1

            gグラフィック関係.draw直線(gr, _
                        0, _
                        yDisp_Top, _
                        picスケジュール1.Width - 1, yDisp_Top _
                        , wFloorData.暗影色, 1)
        Next

        '縦線
        For j = 1 To 31
            Dim xDisp_Left As Integer = j * mDayWidth - 1

            gグラフィック関係.draw直線(gr, _
                        xDisp_Left, 0, _
                        xDisp_Left, picスケジュール1.Height - 1 _
                        , wFloorData.暗影色, 1)
        Next

        '点
        For j = 1 To m表示部屋数
            Dim yDisp_Top As Integer = j * mDayHeight - 1
            Dim k2 As Integer

            For k2 = 1 To 31
                Dim xDisp_Left As Integer = k2 * mDayWidth - 1

                gグラフィック関係.draw点(gr, xDisp_Left, yDisp_Top, wFloorData.表面色)

            Next
        Next

        ' The empty grid is drawn even when there is no data.
        If 表示用_Items Is Nothing Then
            Exit Sub
        End If

        'フォント定義。
        wFont_Gothic = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)

        Dim c As Integer
        For c = 0 To m表示部屋数 - 1
            Dim wIdx As Integer

            wIdx = Me.VScrollBar1.Value + c
            If wIdx < 表示用_Items.Count Then

                Dim wInfoData As Myビュー_日常業務デイ_施設系_Data = 表示用_Items(wIdx)


                ' Make日付情報List limits drawing to stays touching the viewed month.
                For Each w予約データ As cデータ_予約情報 In wInfoData.Make日付情報List(対象日)
                    Dim wLeft As Integer = 0
                    Dim wWidth As Integer = 0
                    Dim wTop As Integer = 0
                    Dim wHeight As Integer = 0
                    Dim w文字 As String


                    wTop = c * mDayHeight
                    wHeight = mDayHeight - 1
                    Call calc日付To座標Left_Width(w予約データ.開始日, w予約データ.終了日, wLeft, wWidth)

                    With w予約データ
                        wFloorData.文字フォント = wFont_Gothic
                        wFloorData.文字色 = Me.Colorスケジュール文字色(w予約データ.予約確定フラグ, w予約データ.en性別)
                        wFloorData.文字表示位置 = en.表示位置.指定なし

                        w文字 = "　" & w予約データ.利用者名

                        ' Trims the name one character at a time until it fits the bar, but never
                        ' below two characters, which is the leading full-width space and one
                        ' letter.
                        Do While w文字.Length > 2
                            Dim wSizeF As SizeF
                            wSizeF = gグラフィック関係.calc文字列_高さと幅(gr, w文字, wFont_Gothic)
                            If wSizeF.Width < wWidth Then
                                Exit Do
                            End If
                            w文字 = Mid(w文字, 1, Len(w文字) - 1)
                        Loop

                        wFloorData.文字列 = w文字
                        wFloorData.表面色 = Me.Colorスケジュール表面色(w予約データ.予約確定フラグ, w予約データ.en性別)
                        wFloorData.明影色 = Me.Colorスケジュール明影色(w予約データ.予約確定フラグ, w予約データ.en性別)
                        wFloorData.暗影色 = Me.Colorスケジュール暗影色(w予約データ.予約確定フラグ, w予約データ.en性別)
                        wFloorData.文字表示X座標 = 1
                        wFloorData.文字表示Topマージン = 2
                    End With

                    Dim wLeft2 As Integer = wLeft                   '左開始点
                    Dim wLeft3 As Integer = wLeft + wWidth          '右開始点

                    Dim w_listL As List(Of cデータ_予約情報)
                    Dim w_listR As List(Of cデータ_予約情報)

                    ' Probes 4 pixels inside each end of the bar. If another stay also covers that
                    ' point, the two share a day, and that end is slanted by one day so the bars
                    ' interlock: the earlier stay's top-right corner moves a day left, and the
                    ' later stay's bottom-left corner moves a day right.
                    w_listL = find(wLeft2 + 4, wTop + 4)
                    If 1 < w_listL.Count Then
                        wLeft2 = wLeft2 + mDayWidth
                    End If

                    w_listR = find(wLeft3 - 4, wTop + 4)
                    If 1 < w_listR.Count Then
                        wLeft3 = wLeft3 - mDayWidth
                    End If

                    gグラフィック関係.draw3D多角形_ボタン(gr, New Point(wLeft, wTop), New Point(wLeft3, wTop), New Point(wLeft + wWidth, wTop + wHeight), New Point(wLeft2, wTop + wHeight), wFloorData, True, False)

                    Const wその他データ_マージン As Integer = 6

                    ' Pick-up dot near the top-left corner; it moves 4 pixels further left when no
                    ' stay adjoins the start.
                    Dim w_送迎_円_Left As Integer = wLeft + wその他データ_マージン + 4
                    Dim w_送迎_円_Top As Integer = wTop + wその他データ_マージン - 2
                    Dim w円_直径 As Integer = 3
                    Dim w円_色 As Color

                    w円_色 = Color.White
                    ' Unconfirmed stays get grey dots instead of white.
                    If Not w予約データ.予約確定フラグ Then
                        w円_色 = Color.FromArgb(200, 200, 200)
                    End If

                    If 1 = w_listL.Count Then
                        '頭データ。
                        w_送迎_円_Left = w_送迎_円_Left - 4
                    End If
                    ' The pick-up dot is drawn only when the stay starts in the viewed month; the
                    ' drop-off dot below only when it ends there.
                    If d日付関係.西暦YM_Int(対象日) = d日付関係.西暦YM_Int(w予約データ.開始日) Then
                        If w予約データ.en送迎区分 = en.送迎加算_タイプ.迎え OrElse _
                           w予約データ.en送迎区分 = en.送迎加算_タイプ.送迎 Then
                            gグラフィック関係.draw円_塗りつぶし(gr, w_送迎_円_Left, w_送迎_円_Top, w円_直径, w円_色)
                        End If
                    End If

                    If d日付関係.西暦YM_Int(対象日) = d日付関係.西暦YM_Int(w予約データ.終了日) Then
                        If w予約データ.en送迎区分 = en.送迎加算_タイプ.送り OrElse _
                           w予約データ.en送迎区分 = en.送迎加算_タイプ.送迎 Then

                            ' Drop-off dot near the bottom-right corner; it moves 5 pixels right
                            ' when no stay adjoins the end.
                            w_送迎_円_Left = wLeft + wWidth - wその他データ_マージン - 5
                            If 1 = w_listR.Count Then
                                '尻尾データ。
                                w_送迎_円_Left = w_送迎_円_Left + 5
                            End If
                            w_送迎_円_Top = wTop + wHeight - wその他データ_マージン + 2
                            gグラフィック関係.draw円_塗りつぶし(gr, w_送迎_円_Left, w_送迎_円_Top, w円_直径, w円_色)
                        End If
                    End If

                    ' The selected stay gets a blue outline along the same slanted shape, one
                    ' pixel inside the right and bottom edges.
                    If w予約データ.Equals(mSelectedスケジュール) Then
                        gグラフィック関係.draw多角形(gr, _
                            New Point() {New Point(wLeft, wTop), New Point(wLeft3 - 1, wTop), New Point(wLeft + wWidth - 1, wTop + wHeight - 1), New Point(wLeft2, wTop + wHeight - 1)}, _
                            Color.Blue, 1)
                    End If

                Next
            End If
        Next
        wFont_Gothic.Dispose()
    End Sub

    ''' <summary>
    ''' Maps a stay's dates to pixels in the viewed month. left is the number of days from the 1st,
    ''' using the 1st for stays that start earlier, times 21. width is the days from that start
    ''' through 終了日 inclusive, times 21, minus 1, and at least 1. A stay from the 3rd to the 5th
    ''' gives left 42 and width 62. Width is not cut at month end, so a stay that runs on reaches
    ''' past the last column. A stay wholly outside the month gets -1 and -1.
    ''' </summary>
    Private Sub calc日付To座標Left_Width(ByVal kaisiBi As Date, ByVal syuryoBi As Date, _
                                          ByRef left As Integer, ByRef width As Integer)
        Dim length As Long
        Dim w当月初 As Date
        Dim w開始Bi As Date

        w当月初 = d日付関係.月初(対象日)

        If syuryoBi < w当月初 OrElse _
           d日付関係.月末(w当月初) < kaisiBi Then
            left = -1
            width = -1
            Exit Sub
        End If

        w開始Bi = kaisiBi
        If w開始Bi < w当月初 Then
            w開始Bi = w当月初
        End If
        length = DateDiff(DateInterval.Day, w当月初, w開始Bi)
        left = length * m1日当りのドット数

        length = DateDiff(DateInterval.Day, w開始Bi, syuryoBi) + 1
        width = Math.Max(1, mDayWidth * CInt(length) - 1)

    End Sub

    ''' <summary>
    ''' Draws the marker as a thin light-blue box with a darker blue line beside it.
    ''' </summary>
    Private Sub pic時間軸_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic時間軸.Paint
        Dim gr As Graphics = e.Graphics

        gグラフィック関係.draw四角形(gr, _
                    0, 0, _
                    1, pic時間軸.Height, Color.FromArgb(&H88, &H88, &HFF), 1)

        gグラフィック関係.draw直線(gr, 2, 0, _
                                  2, pic時間軸.Height, Color.FromArgb(&H55, &H55, &HC0), 1)
    End Sub

    ''' <summary>
    ''' Hidden unless 対象日 and i指定日 fall in the same month. Otherwise left is the days from the
    ''' current month's 1st to i指定日, times 21, plus m1日当りのドット数 / 24 for each unit of the value read
    ''' from 時間HM, offset by the grid's left edge.
    ''' </summary>
    Public Sub Set時間軸(ByVal i指定日 As DateTime)
        Dim w当月初 As Date
        Dim w当月末 As Date

        w当月初 = d日付関係.月初(d日付関係.当日)
        w当月末 = d日付関係.月末(d日付関係.当日)

        If d日付関係.西暦YM_Int(対象日) <> d日付関係.西暦YM_Int(i指定日) Then
            pic時間軸.Visible = False
        Else
            Dim w時間 As Integer
            Dim length As Long
            Dim left As Integer

            With Me.pic時間軸
                length = DateDiff(DateInterval.Day, w当月初, i指定日)
                left = length * m1日当りのドット数

                w時間 = fc.ToInt(d日付関係.時間HM(i指定日, False), False)
                left = left + CInt(m1日当りのドット数 / 24 * w時間)

                .Top = 0
                .Left = picスケジュール1.Left + left
                .Visible = True
            End With
        End If
    End Sub


    ''' <summary>
    ''' Scrolling changes which rows VScrollBar1.Value maps to, so both the grid and the header
    ''' column repaint.
    ''' </summary>
    Private Sub VScrollBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VScrollBar1.ValueChanged
        picスケジュール1.Refresh()
        pic見出し1.Refresh()
    End Sub

    Private Sub Myビュー_日常業務デイ_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseWheel
    End Sub

    ''' <summary>
    ''' Scrolls one row per 120 units of Delta, against the wheel's direction, and clamps so the
    ''' last page stays full: with Maximum 29 and LargeChange 22 the highest value is 29 - 22 + 1 =
    ''' 8. A pointer outside the control's size hands focus to the parent instead.
    ''' </summary>
    Private Sub Panel1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseWheel
        If 0 > e.X OrElse _
           e.X > Me.Width Then
            GoTo return_focus
        Else
            If 0 <= e.Y Then
            Else
                GoTo return_focus
            End If
            If e.Y <= Me.Height Then
                'ペインのなか。
            Else
                GoTo return_focus
            End If

            ' A Delta of 240 moves up 2 rows, and -120 moves down 1.
            Dim v As Integer = CInt(e.Delta * 1 / 120) * -1 + Me.VScrollBar1.Value
            If v < VScrollBar1.Minimum Then
                v = VScrollBar1.Minimum
            End If
            If v + Me.VScrollBar1.LargeChange > VScrollBar1.Maximum + 1 Then
                v = VScrollBar1.Maximum - VScrollBar1.LargeChange + 1
            End If

            Me.VScrollBar1.Value = v
        End If

        Exit Sub
return_focus:
        Me.Parent.Focus()

    End Sub

End Class
