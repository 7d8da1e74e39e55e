''' <summary>
''' Draws one day's room-by-room bed occupancy as a WinForms user control: a caption strip, a left
''' column of building/floor, room and bed-count cells, and a grid with one row per room and one
''' cell per bed. Callers build a room list through the nested data class's Add/Set methods, assign
''' it to Items and set 対象日. Items sorts the list and runs the 絞込み filters into a private display
''' list. The three paint handlers and the mouse handlers all read that display list, offset by the
''' vertical scroll bar's Value, with fixed 17-pixel rows. Changing a filter needs Refresh to
''' rebuild the display list, while scrolling only repaints.
''' </summary>
Public Class Myビュー_施設利用管理_対象日の部屋別
    ''' <summary>
    ''' Wording for admission and discharge used in labels and tooltips; the constructor switches
    ''' both to 入居/退居 when fc.Is生活介護版 or fc.Is居住モード is true.
    ''' </summary>
    Dim mConst_入所または入居 As String = "入所"
    Dim mConst_退所または退居 As String = "退所"

    ''' <summary>
    ''' Filter settings are read only when the display list is rebuilt, on Items assignment or
    ''' Refresh. An empty floor with all flags False shows every room; otherwise a room must pass
    ''' every active filter.
    ''' </summary>
    Public 絞込み_フロア情報 As String
    Public 絞込み_利用中 As Boolean
    Public 絞込み_未利用 As Boolean
    Public 絞込み_本日入所 As Boolean
    Public 絞込み_本日退所 As Boolean
    Public 絞込み_本日外泊 As Boolean

        ''' <summary>
        ''' Returns 4 in every branch. It sets the number of bed columns per row, and the
        ''' constructor divides the grid width by it to get the column width.
        ''' </summary>
        Public ReadOnly Property 部屋あたりの最高_表示ベッド数() As Integer
        Get
            If fc.Is生活介護版 OrElse fc.Is老健版 Then
                Return 4
            End If

            If fc.Is特養版 Then
                Return 4
            End If

            Return 4
        End Get
    End Property

    ''' <summary>
    ''' Counts beds across the filtered display list, not across Items, skipping rooms whose bed
    ''' list is Nothing; gives 0 before any list has been assigned.
    ''' </summary>
    Public ReadOnly Property 表示中_ベッド数() As Integer
        Get
            If 表示用_Items Is Nothing Then Return 0
            Dim r As Integer = 0
            For Each d As Myビュー_予約管理_日付別_Data In 表示用_Items
                If d.ベッド情報リスト IsNot Nothing Then r += d.ベッド情報リスト.Count
            Next
            Return r
        End Get
    End Property


    '----------------------------------------------------------------------
    ' Model にすべきデータ
    '----------------------------------------------------------------------
    Public Event _MyスケジュールDoubleClick(sender As Myビュー_施設利用管理_対象日の部屋別, Selected月間スケジュール As Myビュー_予約管理_日付別_Data)


    ''' <summary>
    ''' Backing list for Items, created empty on first access so the getter returns a list outside
    ''' design mode.
    ''' </summary>
    Dim mItems As List(Of Myビュー_予約管理_日付別_Data)
    ''' <summary>
    ''' Assigning replaces the data, clears the click selection, sorts by building, floor and room,
    ''' and rebuilds the filtered display list; a Nothing value is ignored and keeps the previous
    ''' data.
    ''' </summary>
    Public Property Items() As List(Of Myビュー_予約管理_日付別_Data)
        Get
            If fc._Isデザインモード() Then Return Nothing
            If mItems Is Nothing Then mItems = New List(Of Myビュー_予約管理_日付別_Data)
            Return mItems
        End Get
        Set(ByVal value As List(Of Myビュー_予約管理_日付別_Data))
            If fc._Isデザインモード() Then Return
            If mItems Is Nothing Then mItems = New List(Of Myビュー_予約管理_日付別_Data)
            If value Is Nothing Then Return
            ' The stored selection belongs to the old data, so it is cleared here; the
            ' double-click handler then raises nothing until a new selection is set.
            Me.Click利用者 = ""
            Me.Clickスケジュール = Nothing

            ' The scroll range is reset only when the room count changes, so a list of the same
            ' size keeps the current scroll position.
            If value.Count <> mItems.Count Then
                mItems = New List(Of Myビュー_予約管理_日付別_Data)

                With VScrollBar1
                    .Value = 0
                    .LargeChange = m表示部屋数
                    ' The range is sized from the unfiltered count. With 30 rooms Maximum is 29
                    ' and LargeChange 23, so the bar is enabled; with 10 rooms Maximum is 9, below
                    ' 23, so it is disabled. An empty list gives Maximum equal to Minimum.
                    .Maximum = Math.Max(.Minimum, value.Count - 1)
                    .Enabled = (.LargeChange <= .Maximum)
                End With
            End If

            mItems = value
            ' Sorts the caller's list in place, because mItems now refers to that same list
            ' object.
            mItems.Sort(New sort部屋情報Data)
            表示用_Items = mItems
        End Set
    End Property
            ''' <summary>
            ''' Filtered, sorted rows that every paint and mouse handler indexes as scroll Value
            ''' plus on-screen row.
            ''' </summary>
            Dim m表示用_Items As List(Of Myビュー_予約管理_日付別_Data)
            Private Property 表示用_Items() As List(Of Myビュー_予約管理_日付別_Data)
                Get
                    If fc._Isデザインモード() Then Return Nothing
                    Return m表示用_Items
                End Get
                Set(ByVal value As List(Of Myビュー_予約管理_日付別_Data))
                    ' Builds a new list from value on each assignment and keeps the sorted order;
                    ' value is enumerated directly, so it must not be Nothing.
                    m表示用_Items = New List(Of Myビュー_予約管理_日付別_Data)
                    For Each o部屋 In value
                        ' With no filter active each room is copied as it is, skipping the per-bed
                        ' checks below.
                        If "" = 絞込み_フロア情報 AndAlso _
                            絞込み_利用中 = False AndAlso _
                            絞込み_未利用 = False AndAlso _
                            絞込み_本日入所 = False AndAlso _
                            絞込み_本日退所 = False AndAlso _
                            絞込み_本日外泊 = False Then
                            m表示用_Items.Add(o部屋)
                            Continue For
                        End If

                        ' The floor filter is an exact string match on フロア情報.
                        If "" <> 絞込み_フロア情報 AndAlso o部屋.フロア情報 <> 絞込み_フロア情報 Then Continue For


                        ' s is reset before each active check, so a room passes only when each
                        ' enabled filter finds at least one matching bed. For example, 利用中 and 未利用
                        ' together keep only rooms holding both an occupied and a free bed.
                        Dim s As Boolean = False

                        If 絞込み_利用中 Then
                            ' Admission-day and discharge-day states also count as in use for this
                            ' filter.
                            For Each oベッド情報 In o部屋.ベッド情報リスト
                                ' 選択した部屋のなかで利用中のベッドがあるか探す。
                                If oベッド情報.利用者_状態 = en.部屋情報_利用者_状態.利用中_男性 _
                                    OrElse oベッド情報.利用者_状態 = en.部屋情報_利用者_状態.利用中_女性 _
                                    OrElse oベッド情報.利用者_状態 = en.部屋情報_利用者_状態.入所日 _
                                    OrElse oベッド情報.利用者_状態 = en.部屋情報_利用者_状態.退所日 Then
                                    s = True
                                    Exit For
                                End If
                            Next
                            If Not s Then Continue For
                        End If

                        s = False
                        If 絞込み_未利用 Then
                            For Each oベッド情報 In o部屋.ベッド情報リスト
                                If oベッド情報.利用者_状態 = en.部屋情報_利用者_状態.未利用 Then
                                    s = True
                                    Exit For
                                End If
                            Next
                            If Not s Then Continue For
                        End If

                        s = False
                        If 絞込み_本日入所 Then
                            For Each oベッド情報 In o部屋.ベッド情報リスト
                                ' The bed's start date and 対象日 both pass through fc.d日付関係.西暦YMD
                                ' before comparing, the same conversion the 対象日 setter applies.
                                If fc.d日付関係.西暦YMD(oベッド情報.利用開始日) = fc.d日付関係.西暦YMD(対象日) Then
                                    s = True
                                    Exit For
                                End If
                            Next
                            If Not s Then Continue For
                        End If

                        s = False
                        If 絞込み_本日退所 Then
                            For Each oベッド情報 In o部屋.ベッド情報リスト
                                ' Same comparison as the admission filter, using the bed's end
                                ' date.
                                If fc.d日付関係.西暦YMD(oベッド情報.利用終了日) = fc.d日付関係.西暦YMD(対象日) Then
                                    s = True
                                    Exit For
                                End If
                            Next
                            If Not s Then Continue For
                        End If


                        s = False
                        If 絞込み_本日外泊 Then
                            For Each oベッド情報 In o部屋.ベッド情報リスト
                                ' Uses the stored state only; no date comparison is made for this
                                ' filter.
                                If oベッド情報.利用者_状態 = en.部屋情報_利用者_状態.外泊中 Then
                                    s = True
                                    Exit For
                                End If
                            Next
                            If Not s Then Continue For
                        End If

                        ' Reached only when every enabled filter found a matching bed.
                        m表示用_Items.Add(o部屋)

                    Next
                End Set
        End Property

        ''' <summary>
        ''' Reapplies the current filters to Items before repainting. This is needed after changing
        ''' 絞込み fields, because setting them does not rebuild the display list.
        ''' </summary>
        Public Sub Refresh()
            表示用_Items = Items
            picゲージ.Refresh()
            pic見出し1.Refresh()
            picスケジュール1.Refresh()
        End Sub


    Dim m対象日 As Date
    Public Property 対象日() As Date
        Get
            Return m対象日
        End Get
        Set(ByVal value As Date)
            ' Storing the converted value means the date equality tests in painting and tooltips
            ' compare against the same form as the filters.
            m対象日 = fc.d日付関係.西暦YMD(value)
        End Set
    End Property

    '----------------------------------------------------------------------
    ' Model にすべきデータ
    '----------------------------------------------------------------------
    Dim m列の幅 As Integer = 0
    ''' <summary>
    ''' Row height in pixels, shared by layout, painting and hit testing; a mouse Y of 40 maps to
    ''' row Fix(40 / 17) = 2.
    ''' </summary>
    Dim m行の高さ As Integer = 17
    ''' <summary>
    ''' Rooms shown per page. It is set to 23 in the constructor and becomes the scroll bar's
    ''' LargeChange when Items changes size.
    ''' </summary>
    Dim m表示部屋数 As Integer = 0
    ''' <summary>
    ''' Total grid width shared among the bed columns.
    ''' </summary>
    Dim m1日当りのドット数 As Double
    ''' <summary>
    ''' Caption column widths. The room width is 102 after construction, but the caption paint
    ''' resets it to 110, which also moves the tooltip threshold in the caption column's MouseMove.
    ''' </summary>
    Dim m見出し_フロアWidth As Integer = 60
    Dim m見出し_部屋Width As Integer = 110

    ''' <summary>
    ''' Selection passed with the double-click event; cleared whenever Items is assigned.
    ''' </summary>
    Dim mSelectedスケジュール As Myビュー_予約管理_日付別_Data
    ''' <summary>
    ''' Cleared by Items assignment and by MouseDown on the grid.
    ''' </summary>
    Dim mSelected利用者 As String
    Public Property Clickスケジュール() As Myビュー_予約管理_日付別_Data
        Get
            Return mSelectedスケジュール
        End Get
        Set(ByVal value As Myビュー_予約管理_日付別_Data)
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

    '----------------------------------------------------------------------
    ' View にすべき、色
    '----------------------------------------------------------------------
#Region " カラー "
    ''' <summary>
    ''' Floor column colors are fixed. Every color property returns White in design mode, so the
    ''' designer reads no configuration file.
    ''' </summary>
    Public ReadOnly Property Colorフロア文字色() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Return Color.Black
        End Get
    End Property
    Public ReadOnly Property Colorフロア表面色() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Return Color.FromArgb(230, 230, 230) '明るい灰色
        End Get
    End Property
    Public ReadOnly Property Colorフロア明影色() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Return Color.FromArgb(255, 255, 255) '白
        End Get
    End Property
    Public ReadOnly Property Colorフロア暗影色() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Return Color.FromArgb(153, 153, 153) ' 濃い灰色
        End Get
    End Property

    ''' <summary>
    ''' Default property, so Me(gender) in the room paint resolves here; the gender is ignored and
    ''' the floor text color is returned.
    ''' </summary>
    Default Public ReadOnly Property Color部屋文字色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Return Colorフロア文字色
        End Get
    End Property
    ''' <summary>
    ''' Reads key 部屋表面色_ plus the enum name from section V4床部屋状況表示 of color.ini and falls back to
    ''' the literal RGB list when the value is empty. The other INI-backed colors follow the same
    ''' pattern with their own keys.
    ''' </summary>
    Public ReadOnly Property Color部屋表面色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Dim s As String = PropIni.GetString("V4床部屋状況表示", "部屋表面色_" & 性別.ToString, "color.ini")
            If s = "" Then s = "164,203,247" ' 水色 白っぽい
            Return PropIni.ToRGB(s, 255)
        End Get
    End Property
    Public ReadOnly Property Color部屋明影色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Dim s As String = PropIni.GetString("V4床部屋状況表示", "部屋明影色_" & 性別.ToString, "color.ini")
            If s = "" Then s = "205,253,255" ' 白
            Return PropIni.ToRGB(s, 255)
        End Get
    End Property
    Public ReadOnly Property Color部屋暗影色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Dim s As String = PropIni.GetString("V4床部屋状況表示", "部屋暗影色_" & 性別.ToString, "color.ini")
            If s = "" Then s = "123,152,185" ' 水色 暗い
            Return PropIni.ToRGB(s, 255)
        End Get
    End Property

    ''' <summary>
    ''' The key suffix is the state's enum name, e.g. ベッド文字色_外泊中 for 外泊中. The grid paint calls it
    ''' with the incoming user's state, and the caption paint calls it with 未定義 for bed-count text.
    ''' </summary>
    Public ReadOnly Property Colorベッド文字色(ByVal 状態 As en.部屋情報_利用者_状態) As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Dim s As String = PropIni.GetString("V4床部屋状況表示", "ベッド文字色_" & 状態.ToString, "color.ini")
            If s = "" Then s = "128,128,128" ' 灰色 128
            Return PropIni.ToRGB(s, 255)
        End Get
    End Property

    ''' <summary>
    ''' Fixed-key variants of the bed text color; each reads one key and shares the gray default.
    ''' </summary>
    Public ReadOnly Property Colorベッド文字色_入所日() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Dim s As String = PropIni.GetString("V4床部屋状況表示", "ベッド文字色_入所日", "color.ini")
            If s = "" Then s = "128,128,128"
            Return PropIni.ToRGB(s, 255)
        End Get
    End Property

    Public ReadOnly Property Colorベッド文字色_退所日() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Dim s As String = PropIni.GetString("V4床部屋状況表示", "ベッド文字色_退所日", "color.ini")
            If s = "" Then s = "128,128,128"
            Return PropIni.ToRGB(s, 255)
        End Get
    End Property

    Public ReadOnly Property Colorベッド文字色_利用中_男性() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Dim s As String = PropIni.GetString("V4床部屋状況表示", "ベッド文字色_利用中_男性", "color.ini")
            If s = "" Then s = "128,128,128"
            Return PropIni.ToRGB(s, 255)
        End Get
    End Property

    Public ReadOnly Property Colorベッド文字色_利用中_女性() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Dim s As String = PropIni.GetString("V4床部屋状況表示", "ベッド文字色_利用中_女性", "color.ini")
            If s = "" Then s = "128,128,128"
            Return PropIni.ToRGB(s, 255)
        End Get
    End Property

    Public ReadOnly Property Colorベッド文字色_外泊中() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Dim s As String = PropIni.GetString("V4床部屋状況表示", "ベッド文字色_外泊中", "color.ini")
            If s = "" Then s = "128,128,128"
            Return PropIni.ToRGB(s, 255)
        End Get
    End Property

    ''' <summary>
    ''' The bed surface is the room surface for the same gender, so both are configured by the
    ''' 部屋表面色_ keys.
    ''' </summary>
    Public ReadOnly Property Colorベッド表面色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Return Color部屋表面色(性別)
        End Get
    End Property

    ''' <summary>
    ''' Free beds and reservations have their own keys but the same default, so they look alike
    ''' until color.ini sets them.
    ''' </summary>
    Public ReadOnly Property Colorベッド表面色_未利用() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Dim s As String = PropIni.GetString("V4床部屋状況表示", "ベッド表面色_未利用", "color.ini")
            If s = "" Then s = "0,128,128"
            Return PropIni.ToRGB(s, 255)
        End Get
    End Property

    Public ReadOnly Property Colorベッド表面色_予約中() As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Dim s As String = PropIni.GetString("V4床部屋状況表示", "ベッド表面色_予約中", "color.ini")
            If s = "" Then s = "0,128,128"
            Return PropIni.ToRGB(s, 255)
        End Get
    End Property


    ''' <summary>
    ''' Genders other than 男性 and 女性 are mapped to 不明, so only three room light-shade keys are used,
    ''' and the room light shade for that gender is returned.
    ''' </summary>
    Public ReadOnly Property Colorベッド明影色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Select Case 性別
                Case en.部屋情報_性別.男性
                Case en.部屋情報_性別.女性
                Case Else
                    性別 = en.部屋情報_性別.不明
            End Select

            Dim s As String = PropIni.GetString("V4床部屋状況表示", "スケジュール明影色_" & 性別.ToString, "color.ini")
            If s = "" Then s = "205,253,255" ' 白
            Return Color部屋明影色(性別)
        End Get
    End Property
    ''' <summary>
    ''' Same mapping as the light shade, returning the room dark shade.
    ''' </summary>
    Public ReadOnly Property Colorベッド暗影色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード() Then Return Color.White
            Select Case 性別
                Case en.部屋情報_性別.男性
                Case en.部屋情報_性別.女性
                Case Else
                    性別 = en.部屋情報_性別.不明
            End Select
            Return Color部屋暗影色(性別)
        End Get
    End Property
#End Region

    '----------------------------------------------------------------------
    ' View が設定するデータ
    '----------------------------------------------------------------------
    Private Sub Myビュー_日常業務デイ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Private Sub Myビュー_日常業務デイ_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseWheel


    End Sub

    ''' <summary>
    ''' Sets a fixed pixel layout. The width is the 211-pixel caption column plus the scroll bar
    ''' plus four bed columns. The height is 23 rows of 17 pixels under a 19-pixel caption strip.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        If fc.Is生活介護版 OrElse fc.Is居住モード Then
            mConst_入所または入居 = "入居"
            mConst_退所または退居 = "退居"
        End If


        m表示部屋数 = 23 ' 全室表示のために、１ページの表示数を拡大した。 2010/4/20
        m1日当りのドット数 = 682
        ' CInt(682 / 4) = CInt(170.5) = 170, since CInt rounds halves to even, so the four columns
        ' span 680 pixels.
        Me.m列の幅 = CInt(m1日当りのドット数 / 部屋あたりの最高_表示ベッド数)
        Dim i見出し幅 As Integer = 211
        m見出し_フロアWidth = 60
        m見出し_部屋Width = 102

        ' 利用者数
        Dim c利用者数 As Integer = i見出し幅 + VScrollBar1.Width + Me.m列の幅 * 部屋あたりの最高_表示ベッド数

        With picゲージ
            .Left = 0
            .Width = c利用者数
            .Top = 0
            .Height = 19
        End With
        ' 17 × 23 + 19 = 410 pixels; Panel1 takes the 391 below the caption strip.
        Dim iHeight As Integer = Me.m行の高さ * Me.m表示部屋数 + picゲージ.Height
        With Me
            .Width = c利用者数
            .Height = iHeight
            .BackColor = Color.FromArgb(215, 215, 215)
        End With
        With Panel1
            .Left = 0
            .Width = c利用者数
            .Top = picゲージ.Height
            .Height = iHeight - .Top
            .BackColor = Color.FromArgb(215, 215, 215)
        End With

        With pic見出し1
            .Left = 0
            .Top = 0
            .Height = Panel1.Height
            .Width = i見出し幅
        End With

        With picスケジュール1
            ' The grid starts right of the caption column and ends at the scroll bar, so its width
            ' is the total minus 211 minus the scroll bar width.
            .Left = pic見出し1.Width
            .Top = pic見出し1.Top
            .Width = c利用者数 - .Left - VScrollBar1.Width ' 同じコンテナにはいっているコントロールは、リサイズしても動かないはず。
            .Height = pic見出し1.Height
        End With

        With VScrollBar1
            ' The bar's Left is a fixed pixel value, not derived from the widths above.
            .Left = 893
            .Top = pic見出し1.Top
            .Height = picスケジュール1.Height

            .Value = 0
            .Minimum = 0
            ' 23 \ 2 = 11 until an Items assignment with a different count replaces it with 23.
            .LargeChange = m表示部屋数 \ 2
            .SmallChange = 1

            ' Disabled until Items supplies more rooms than fit on a page.
            .Enabled = False
            .BringToFront()
        End With

        ' Design mode uses the clock directly, while at run time the date comes from fc.d日付関係.当日;
        ' both go through the 対象日 setter.
        If fc._Isデザインモード() Then
            対象日 = Now()
        Else
            対象日 = fc.d日付関係.当日()
        End If

    End Sub
    ''' <summary>
    ''' Fills the caption strip with a gradient, a one-pixel bottom line, and three captions at
    ''' fixed x positions matching the column layout. The third caption uses the admission wording
    ''' chosen in the constructor.
    ''' </summary>
    Private Sub picゲージ_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picゲージ.Paint
        Dim g As Graphics = e.Graphics
        Dim iX As Integer = 0
        Dim iY As Integer = 4
        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, picゲージ.Width, picゲージ.Height, Color.FromArgb(216, 220, 224), Color.FromArgb(231, 235, 238))
        fc.gグラフィック関係.draw直線(g, 0, picゲージ.Height - 1, picゲージ.Width, picゲージ.Height - 1, Color.FromArgb(39, 160, 241), 1)

        iX = 10 : fc.gグラフィック関係.draw文字列(g, iX, iY, "フロア", Color.Black)
        iX = 120 : fc.gグラフィック関係.draw文字列(g, iX, iY, "部屋", Color.Black)
        iX = 540 : fc.gグラフィック関係.draw文字列(g, iX, iY, mConst_入所または入居 & "状況", Color.Black)

    End Sub

    '----------------------------------------------------------------------
    ' 部屋
    '----------------------------------------------------------------------
#Region " 部屋 "
    Private Sub pic部屋1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ToolTip1.Hide(pic見出し1)
    End Sub
    Dim m部屋ToolTipX As Integer = 0
    Dim m部屋ToolTipY As Integer = 0
    ''' <summary>
    ''' Shows the room name as a tooltip when the pointer is over the bed-count column of a row with
    ''' data. Positions over the floor or room columns, or below the last row, hide it.
    ''' </summary>
    Private Sub pic部屋1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic見出し1.MouseMove
        Dim iDetail部屋位置 As Integer = Fix(e.Y / m行の高さ)
        ' The row index includes the scroll offset: with Value 5 and Y 40 the row is 5 + 2 = 7.
        Dim i表示用index As Integer = Me.VScrollBar1.Value + iDetail部屋位置

        If 0 > i表示用index OrElse i表示用index >= Me.表示用_Items.Count Then GoTo ToolTip非表示
        If e.X <= m見出し_フロアWidth + m見出し_部屋Width Then GoTo ToolTip非表示

        pic見出し1.Focus()
        ' Skipping repeats at the same point keeps the tooltip from being re-shown on every
        ' MouseMove.
        If e.X = Me.m部屋ToolTipX AndAlso e.Y = m部屋ToolTipY Then Exit Sub '同一位置の場合は何もしない。
        m部屋ToolTipX = e.X
        m部屋ToolTipY = e.Y

        Dim tip As String = ""
        With Me.表示用_Items(i表示用index)
            tip = .部屋
        End With
        ToolTip1.Show(tip, pic見出し1, e.X + 5, e.Y + 10)
        Exit Sub

ToolTip非表示:
        ' Resetting X lets the next move onto a valid cell show the tooltip again.
        m部屋ToolTipX = 0
        ToolTip1.Hide(pic見出し1)
    End Sub
    ''' <summary>
    ''' Paints the left caption column in four passes over the visible rows. The passes draw
    ''' building/floor cells merged across consecutive rows with the same key, room cells, bed-count
    ''' cells, and blank cells for rows past the data.
    ''' </summary>
    Private Sub pic部屋1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic見出し1.Paint

        ' デザインモードを確認する。
        If fc._Isデザインモード() Then Exit Sub

        If 表示用_Items Is Nothing Then Exit Sub
        Dim g As Graphics = e.Graphics


        ' Created for each paint and disposed at the end of the handler.
        Dim fスケジュール As Font = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        m見出し_部屋Width = 110

        Dim i行表示Top As Integer
        Dim 建物_開始行 As Integer
        Dim c性別 As en.部屋情報_性別 = en.部屋情報_性別.未定義
        ' フロア、部屋の連続データを結合するための加工前データ
        Dim b連結_建物フロア As String
        Dim b連結_フロア部屋 As String
        Dim iX As Integer


        Dim iWidth As Integer = pic見出し1.Width - (m見出し_フロアWidth + m見出し_部屋Width)
        Dim iX_フロア As Integer
        Dim iY_フロア As Integer
        Dim o As xData.g3D_Data

        '-- 建物、フロア、部屋 見出し
        b連結_建物フロア = "" & vbTab
        iY_フロア = 0
        i行表示Top = 0
        c性別 = en.部屋情報_性別.未定義
        ' Runs one step past the last visible row (0 to 23), so the final step closes and draws
        ' the last open group.
        For iベッド As Integer = 0 To Me.m表示部屋数
            iX = Me.VScrollBar1.Value + iベッド

            ' 前行と異なる、フロア。
            If iベッド <> Me.m表示部屋数 AndAlso Me.表示用_Items.Count > iX AndAlso (b連結_建物フロア = "" & vbTab OrElse b連結_建物フロア = (Me.表示用_Items.Item(iX).建物情報 & vbTab & Me.表示用_Items.Item(iX).フロア情報)) Then
                'noop
            Else
                '-- 前行まで、建物、フロア枠を囲む。
                o = New xData.g3D_Data
                With o
                    .Isグラデーション = False
                    .表面色 = Colorフロア表面色 '顔面色
                    .明影色 = Colorフロア明影色 '明影色
                    .暗影色 = Colorフロア暗影色 '暗影色
                    .文字フォント = fスケジュール
                    .文字色 = Colorフロア文字色 '色Font
                    .文字表示位置 = en.表示位置.センタリング
                    Dim s建物フロア() As String = Split(b連結_建物フロア, vbTab)
                    ' The building part is named through c登録_NewType_部屋情報画面.Get建物名称, followed
                    ' directly by the floor text.
                    .文字列 = c登録_NewType_部屋情報画面.Get建物名称(s建物フロア(0)) & "" & s建物フロア(1)
                End With
                ' A group is drawn when the key changes, the page ends or the data runs out.
                ' Example: rows with floors A, A, B give a cell from y 0 spanning 34 pixels when
                ' row 2 is reached; the top then moves to 34.
                fc.gグラフィック関係.draw3Dボタン(g, 0, Math.Max(0, i行表示Top - 1), m見出し_フロアWidth + 0, i行表示Top + iY_フロア - 1, o)
                i行表示Top = iベッド * Me.m行の高さ - 0
                iY_フロア = 0
            End If
            ' Stops after closing the group, without reading past the list.
            If iベッド = Me.m表示部屋数 OrElse Me.表示用_Items.Count <= iX Then Exit For '-- 部屋内

            '-- １部屋分の、データ数を求めておく。
            iY_フロア += Me.m行の高さ
            ' Key remembered for comparison with the next row.
            b連結_建物フロア = Me.表示用_Items.Item(iX).建物情報 & vbTab & Me.表示用_Items.Item(iX).フロア情報

        Next


        '-- 部屋番号の描写
        Dim s部屋 As String = ""
        iY_フロア = 0
        b連結_建物フロア = "" & vbTab
        i行表示Top = 0
        c性別 = en.部屋情報_性別.未定義
        ' The second pass groups by floor and room; each item is one room, so a cell normally
        ' spans one row.
        For iベッド As Integer = 0 To Me.m表示部屋数
            iX_フロア = Me.VScrollBar1.Value + iベッド

            ' 前行と異なる、フロア。
            If iベッド <> Me.m表示部屋数 AndAlso Me.表示用_Items.Count > iX_フロア AndAlso (b連結_建物フロア = "" & vbTab OrElse b連結_建物フロア = (Me.表示用_Items.Item(iX_フロア).フロア情報 & vbTab & Me.表示用_Items.Item(iX_フロア).部屋)) Then
                'noop
            Else
                '-- 前行まで、建物、フロア枠を囲む。
                If 0 < iY_フロア Then
                    ' The 0 < iY_フロア guard skips drawing when no row was collected, as at the
                    ' first step.
                    o = New xData.g3D_Data
                    With o
                        .Isグラデーション = False
                        ' An undefined gender falls back to 不明, so the color lookups read the 不明
                        ' keys.
                        If c性別 = en.部屋情報_性別.未定義 Then c性別 = en.部屋情報_性別.不明
                        .表面色 = Color部屋表面色(c性別) '顔面色
                        .明影色 = Color部屋明影色(c性別) '明影色
                        .暗影色 = Color部屋暗影色(c性別) '暗影色
                        .文字フォント = fスケジュール
                        .文字色 = Me(c性別) '色Font
                        .文字表示位置 = en.表示位置.左寄せ
                        ' The room text is cut by fc.s文字関係.Mid_半角文字数指定 with a count of 16 and
                        ' prefixed with a space.
                        .文字列 = " " & fc.s文字関係.Mid_半角文字数指定(s部屋, 16, False)
                    End With
                    fc.gグラフィック関係.draw3Dボタン(g, m見出し_フロアWidth + 1, i行表示Top, m見出し_フロアWidth + m見出し_部屋Width + 0, i行表示Top + iY_フロア - 1, o)
                End If
                i行表示Top = iベッド * Me.m行の高さ
                iY_フロア = 0
                ' The gender resets so each group is colored from its own beds.
                c性別 = en.部屋情報_性別.未定義
            End If
            If iベッド = Me.m表示部屋数 OrElse Me.表示用_Items.Count <= iX_フロア Then Exit For '-- 部屋内

            ' 同一部屋内にて、全て同じ性別ならば色分けする。
            If c性別 = en.部屋情報_性別.未定義 Then
                ' The first bed with a defined gender sets the room's gender.
                If Me.表示用_Items.Item(iX_フロア).ベッド情報リスト IsNot Nothing Then
                    For oベッド情報 As Integer = 0 To Me.表示用_Items.Item(iX_フロア).ベッド情報リスト.Count - 1
                        If Me.表示用_Items.Item(iX_フロア).ベッド情報リスト.Item(oベッド情報).利用者_性別 <> en.部屋情報_性別.未定義 Then
                            c性別 = Me.表示用_Items.Item(iX_フロア).ベッド情報リスト.Item(oベッド情報).利用者_性別
                            Exit For
                        End If
                    Next
                End If
            End If
            ' Any other defined gender in the same room turns it into 不明, and undefined beds are
            ' ignored. Example: beds 男性, 未定義, 男性 stay 男性, while 男性 and 女性 give 不明.
            If c性別 = en.部屋情報_性別.男性 Then
                If Me.表示用_Items.Item(iX_フロア).ベッド情報リスト IsNot Nothing Then
                    For oベッド情報 As Integer = 0 To Me.表示用_Items.Item(iX_フロア).ベッド情報リスト.Count - 1
                        If Me.表示用_Items.Item(iX_フロア).ベッド情報リスト.Item(oベッド情報).利用者_性別 <> en.部屋情報_性別.未定義 AndAlso Me.表示用_Items.Item(iX_フロア).ベッド情報リスト.Item(oベッド情報).利用者_性別 <> en.部屋情報_性別.男性 Then
                            c性別 = en.部屋情報_性別.不明
                            Exit For
                        End If
                    Next
                End If
            ElseIf c性別 = en.部屋情報_性別.女性 Then
                If Me.表示用_Items.Item(iX_フロア).ベッド情報リスト IsNot Nothing Then
                    For oベッド情報 As Integer = 0 To Me.表示用_Items.Item(iX_フロア).ベッド情報リスト.Count - 1
                        If Me.表示用_Items.Item(iX_フロア).ベッド情報リスト.Item(oベッド情報).利用者_性別 <> en.部屋情報_性別.未定義 AndAlso Me.表示用_Items.Item(iX_フロア).ベッド情報リスト.Item(oベッド情報).利用者_性別 <> en.部屋情報_性別.女性 Then
                            c性別 = en.部屋情報_性別.不明
                            Exit For
                        End If
                    Next
                End If
            End If

            '-- １部屋分の、データ数を求めておく。
            iY_フロア += Me.m行の高さ
            b連結_建物フロア = Me.表示用_Items.Item(iX_フロア).フロア情報 & vbTab & Me.表示用_Items.Item(iX_フロア).部屋
            ' Room text kept for drawing when the group closes on a later step.
            s部屋 = Me.表示用_Items.Item(iX_フロア).部屋

        Next

        '-- ベッド を描写
        Dim s連結ベッド数 As String = ""
        iY_フロア = 0
        b連結_建物フロア = "" & vbTab
        i行表示Top = 0
        c性別 = en.部屋情報_性別.未定義
        ' The third pass repeats the room grouping and gender logic, filling the bed-count column
        ' across the remaining caption width.
        For iベッド As Integer = 0 To Me.m表示部屋数

            iX = Me.VScrollBar1.Value + iベッド

            ' 前行と異なる、フロア。
            If iベッド <> Me.m表示部屋数 AndAlso Me.表示用_Items.Count > iX AndAlso (b連結_建物フロア = "" & vbTab OrElse b連結_建物フロア = (Me.表示用_Items.Item(iX).フロア情報 & vbTab & Me.表示用_Items.Item(iX).部屋)) Then
                'noop
            Else
                '-- 前行まで、建物、フロア枠を囲む。
                If 0 < iY_フロア Then
                    o = New xData.g3D_Data
                    With o
                        .Isグラデーション = False
                        If c性別 = en.部屋情報_性別.未定義 Then c性別 = en.部屋情報_性別.不明
                        .表面色 = Colorベッド表面色(c性別) '顔面色
                        .明影色 = Colorベッド明影色(c性別) '明影色
                        .暗影色 = Colorベッド暗影色(c性別) '暗影色
                        .文字フォント = fスケジュール
                        ' Text color uses the 未定義 state key.
                        .文字色 = Colorベッド文字色(en.部屋情報_利用者_状態.未定義) '色Font
                        .文字表示位置 = en.表示位置.センタリング
                        .文字列 = s連結ベッド数
                    End With
                    fc.gグラフィック関係.draw3Dボタン(g, m見出し_フロアWidth + m見出し_部屋Width + 1, i行表示Top, m見出し_フロアWidth + m見出し_部屋Width + iWidth - 1, i行表示Top + iY_フロア - 1, o)
                End If
                i行表示Top = iベッド * Me.m行の高さ
                iY_フロア = 0
                c性別 = en.部屋情報_性別.未定義
            End If
            If iベッド = Me.m表示部屋数 OrElse Me.表示用_Items.Count <= iX Then Exit For '-- 部屋内

            ' 同一部屋内にて、全て同じ性別ならば色分けする。
            If c性別 = en.部屋情報_性別.未定義 Then
                If Me.表示用_Items.Item(iX).ベッド情報リスト IsNot Nothing Then
                    For oベッド情報 As Integer = 0 To Me.表示用_Items.Item(iX).ベッド情報リスト.Count - 1
                        If Me.表示用_Items.Item(iX).ベッド情報リスト.Item(oベッド情報).利用者_性別 <> en.部屋情報_性別.未定義 Then
                            c性別 = Me.表示用_Items.Item(iX).ベッド情報リスト.Item(oベッド情報).利用者_性別
                            Exit For
                        End If
                    Next
                End If
            End If
            If c性別 = en.部屋情報_性別.男性 Then
                If Me.表示用_Items.Item(iX).ベッド情報リスト IsNot Nothing Then
                    For oベッド情報 As Integer = 0 To Me.表示用_Items.Item(iX).ベッド情報リスト.Count - 1
                        If Me.表示用_Items.Item(iX).ベッド情報リスト.Item(oベッド情報).利用者_性別 <> en.部屋情報_性別.未定義 AndAlso Me.表示用_Items.Item(iX).ベッド情報リスト.Item(oベッド情報).利用者_性別 <> en.部屋情報_性別.男性 Then
                            c性別 = en.部屋情報_性別.不明
                            Exit For
                        End If
                    Next
                End If
            ElseIf c性別 = en.部屋情報_性別.女性 Then
                If Me.表示用_Items.Item(iX).ベッド情報リスト IsNot Nothing Then
                    For oベッド情報 As Integer = 0 To Me.表示用_Items.Item(iX).ベッド情報リスト.Count - 1
                        If Me.表示用_Items.Item(iX).ベッド情報リスト.Item(oベッド情報).利用者_性別 <> en.部屋情報_性別.未定義 AndAlso Me.表示用_Items.Item(iX).ベッド情報リスト.Item(oベッド情報).利用者_性別 <> en.部屋情報_性別.女性 Then
                            c性別 = en.部屋情報_性別.不明
                            Exit For
                        End If
                    Next
                End If
            End If

            ' ベッドの数
            b連結_建物フロア = Me.表示用_Items.Item(iX).フロア情報 & vbTab & Me.表示用_Items.Item(iX).部屋
            ' Two beds give 2人, one bed gives 個室, and a room without a bed list leaves the text
            ' empty.
            s連結ベッド数 = ""
            If Me.表示用_Items.Item(iX).ベッド情報リスト IsNot Nothing Then
                s連結ベッド数 = Me.表示用_Items.Item(iX).ベッド情報リスト.Count & "人"
                If 1 = Me.表示用_Items.Item(iX).ベッド情報リスト.Count Then s連結ベッド数 = "個室"
            End If

            '-- １部屋分の、データ数を求めておく。
            iY_フロア += Me.m行の高さ


        Next

        'データがない部分(行)のスタイル、罫線などを修正する。
        '-- 残り行のスタイル、罫線を修正する。
        For iベッド As Integer = 0 To Me.m表示部屋数 - 1
            ' Rows past the data are covered across the whole caption width. This pass stops at
            ' the last visible row, unlike the inclusive loops above.
            iX = Me.VScrollBar1.Value + iベッド

            If Me.表示用_Items.Count <= iX Then
                o = New xData.g3D_Data
                With o
                    .Isグラデーション = False
                    .表面色 = Colorベッド表面色(en.部屋情報_性別.不明) '顔面色
                    .明影色 = Colorベッド表面色(en.部屋情報_性別.不明) '明影色
                    .暗影色 = Color.FromArgb(153, 153, 153)
                    .文字フォント = fスケジュール
                    .文字色 = Colorベッド表面色(en.部屋情報_性別.不明) '色Font
                    .文字表示位置 = en.表示位置.センタリング
                    .文字列 = ""
                End With
                fc.gグラフィック関係.draw3Dボタン(g, 0, Me.m行の高さ * iベッド + 0, pic見出し1.Width - 1, Me.m行の高さ * iベッド + Me.m行の高さ - 1, o)
                Continue For
            End If

        Next

        fスケジュール.Dispose()
    End Sub

#End Region

    '----------------------------------------------------------------------
    ' スケジュール入力画面へジャンプ
    '----------------------------------------------------------------------
    Private Sub picスケジュール1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseDoubleClick
        ' Raises only when a selection exists; Items assignment clears it.
        If mSelectedスケジュール IsNot Nothing Then
            RaiseEvent _MyスケジュールDoubleClick(Me, mSelectedスケジュール)
        End If
    End Sub

    '----------------------------------------------------------------------
    ' ToolTip 表示/非表示
    '----------------------------------------------------------------------
#Region " スケジュール ToolTip 表示/非表示 "
    Private Sub picスケジュール1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picスケジュール1.MouseLeave
        ToolTip1.Hide(picスケジュール1)
    End Sub
    ''' <summary>
    ''' Clears the selected user and repaints the caption column and the grid.
    ''' </summary>
    Private Sub picスケジュール1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseDown
        Me.mSelected利用者 = "" ' 何かを操作したので、表示ユーザーを解除する。
        Me.pic見出し1.Refresh() ' データがないときに見出し色が前回の選択のままなのを修正する。
        With find(e.X, e.Y)
            If 0 < .Count Then
            End If
        End With
        Me.picスケジュール1.Refresh()
    End Sub
    Dim mスケジュールToolTipX As Integer = 0
    Dim mスケジュールToolTipY As Integer = 0
    ''' <summary>
    ''' Shows bed details for the cell under the pointer. A free cell shows its bed name; an
    ''' occupied cell shows the occupant and, when present, the user arriving the same day.
    ''' </summary>
    Private Sub picスケジュール1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseMove
        Dim iDetail部屋位置 As Integer = Fix(e.Y / m行の高さ)
        Dim i表示用index As Integer = Me.VScrollBar1.Value + iDetail部屋位置

        If 0 > i表示用index OrElse i表示用index >= Me.表示用_Items.Count Then
            ToolTip1.Hide(picスケジュール1)
            Exit Sub
        End If

        '-----------------------------------------------
        ' スケジュール１つの情報
        '-----------------------------------------------
        picスケジュール1.Focus()

        '-----------------------------------------------
        ' スケジュール１の詳細情報
        '-----------------------------------------------
        With Me.find(e.X, e.Y)
            ' An empty hit, or a bed without a user name, is treated as a free cell.
            If 0 = .Count OrElse "" = .Item(0).利用者_氏名 Then

                If mスケジュールToolTipX = e.X AndAlso mスケジュールToolTipY = e.Y Then Exit Sub '同一位置の場合は何もしない。
                mスケジュールToolTipX = e.X
                mスケジュールToolTipY = e.Y

                Dim tip As String = ""

                ' Turns X into a 1-based column. With a 170-pixel column, X 0 gives 0 (no
                ' tooltip), X 1 to 170 give 1, and X 171 gives Fix(1.006 + 0.99999) = 2.
                Dim iX As Integer = Fix(e.X / m列の幅 + 0.99999)
                ' The column must exist in this room's bed list, so a room with two beds shows
                ' nothing over columns 3 and 4.
                If 0 < iX AndAlso m表示用_Items.Item(i表示用index).ベッド情報リスト IsNot Nothing AndAlso iX <= m表示用_Items.Item(i表示用index).ベッド情報リスト.Count Then
                    tip = "【ベッド：" & m表示用_Items.Item(i表示用index).ベッド情報リスト(iX - 1).ベッド名称 & "】"
                    ToolTip1.Show(tip, picスケジュール1, e.X + 5, e.Y + 10)
                End If


            Else
                If e.X = mスケジュールToolTipX AndAlso e.Y = mスケジュールToolTipY Then Exit Sub '同一位置の場合は何もしない。
                mスケジュールToolTipX = e.X
                mスケジュールToolTipY = e.Y

                Dim tip As String = ""
                ' Orders the two entries from find. If the first ends after the second starts, the
                ' second is listed first; otherwise the first is.
                Dim oEarly As Myビュー_予約管理_日付別_Data.ベッド情報リスト_Data = .Item(0)
                Dim oLast As Myビュー_予約管理_日付別_Data.ベッド情報リスト_Data = .Item(0)
                If 1 < .Count Then
                    oEarly = .Item(1)
                    If oLast.利用終了日 > oEarly.利用開始日 Then
                        oLast = .Item(1)
                        oEarly = .Item(0)
                    End If
                End If
                tip &= "【ベッド：" & oLast.ベッド名称 & "】" & ControlChars.Cr
                Dim s入退居通知2 As String = ""

                With oLast
                    Dim s終了日2 As String = fc.d日付関係.和暦MD(.利用終了日, False)
                    ' An end date equal to the literal on this line is shown as (無期限) rather than
                    ' as a date.
                    If .利用終了日 = #12/31/2099# Then s終了日2 = "(無期限)"
                    ' An admission mark needs the start on the target day and no discharge of the
                    ' same user the day before. A discharge mark needs the end on the target day
                    ' and no admission the day after. When both hold, the discharge mark replaces
                    ' the admission mark.
                    If Me.対象日 = .利用開始日 Then
                        If ._pIs前日_退居あり Then
                        Else
                            s入退居通知2 = "【" & mConst_入所または入居 & "】"
                        End If
                    End If
                    If Me.対象日 = .利用終了日 Then
                        If ._pIs翌日_入居あり Then
                        Else
                            s入退居通知2 = "【" & mConst_退所または退居 & "】"
                        End If
                    End If
                    tip &= .利用者_氏名 & s入退居通知2 & " " & fc.d日付関係.和暦MD(.利用開始日, False) & "～" & s終了日2
                End With


                ' The second entry gets the same marks on its own line.
                If 1 < .Count Then
                    s入退居通知2 = ""
                    With oEarly
                        Dim s終了日2 As String = fc.d日付関係.和暦MD(.利用終了日, False)
                        If .利用終了日 = #12/31/2099# Then s終了日2 = "(無期限)"
                        If Me.対象日 = .利用開始日 Then
                            If ._pIs前日_退居あり Then
                            Else
                                s入退居通知2 = "【" & mConst_入所または入居 & "】"
                            End If
                        End If
                        If Me.対象日 = .利用終了日 Then
                            If ._pIs翌日_入居あり Then
                            Else
                                s入退居通知2 = "【" & mConst_退所または退居 & "】"
                            End If
                        End If
                        tip &= ControlChars.Cr
                        tip &= .利用者_氏名 & s入退居通知2 & " " & fc.d日付関係.和暦MD(.利用開始日, False) & "～" & s終了日2
                    End With

                End If

                ToolTip1.Show(tip, picスケジュール1, e.X + 5, e.Y + 10)
            End If
        End With

    End Sub
    ''' <summary>
    ''' Returns the bed whose column contains x in the row under y, plus its linked same-day
    ''' incoming user; an empty list means no data there. Columns are m列の幅 wide from 0, so x 200
    ''' falls in the second bed (170 to 339).
    ''' </summary>
    Private Function find(ByVal x As Integer, ByVal y As Integer) As List(Of Myビュー_予約管理_日付別_Data.ベッド情報リスト_Data)
        Dim result As New List(Of Myビュー_予約管理_日付別_Data.ベッド情報リスト_Data)
        Dim iDetail部屋位置 As Integer = Fix(y / m行の高さ)
        Dim i表示用index As Integer = Me.VScrollBar1.Value + iDetail部屋位置
        ' Rows past the data give an empty list.
        If i表示用index >= Me.表示用_Items.Count Then Return result

        If Me.表示用_Items.Item(i表示用index).ベッド情報リスト IsNot Nothing Then
            Dim iStart As Integer = 0
            Dim iEnd As Integer = m列の幅
            For iX2 As Integer = 0 To Me.表示用_Items.Item(i表示用index).ベッド情報リスト.Count - 1
                If Me.表示用_Items.Item(i表示用index).ベッド情報リスト(iX2) IsNot Nothing Then
                    If iStart <= x AndAlso x < iStart + iEnd Then
                        result.Add(Me.表示用_Items.Item(i表示用index).ベッド情報リスト(iX2))
                        ' Columns do not overlap, so at most one bed matches and result(0) is that
                        ' bed.
                        If result(0).同一日に入所してくる利用者情報 IsNot Nothing Then result.Add(result(0).同一日に入所してくる利用者情報)
                    End If
                End If
                ' The offset advances even for a Nothing entry, keeping each bed in its own
                ' column.
                iStart += iEnd
            Next
        End If
        Return result
    End Function

#End Region


    '----------------------------------------------------------------------
    ' スケジュール
    '----------------------------------------------------------------------
    Private Sub picスケジュール1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picスケジュール1.Paint
        ' デザインモードを確認する。
        If fc._Isデザインモード() Then Exit Sub
        ' Draws the empty grid first (background, then light and dark lines for each row and bed
        ' column) and then each visible room's beds.
        Dim p1 As Graphics = e.Graphics

        Dim o As New xData.g3D_Data
        With o
            .Isグラデーション = False
            .表面色 = Color.FromArgb(230, 230, 230)
            .明影色 = Color.White
            .暗影色 = Color.FromArgb(153, 153, 153) ' 濃い灰色
        End With
        fc.gグラフィック関係.draw3D矩形(p1, 0, 0, picスケジュール1.Width - 1, picスケジュール1.Height - 1, o)


        Dim iY_行 As Integer
        ' Lines fall at multiples of 17 for rows 1 to 23 and at multiples of the column width for
        ' columns 1 to 4. The light line sits on the boundary and the dark one a pixel above or
        ' left of it, giving a raised look.
        For iY行No As Integer = 1 To Me.m表示部屋数 - 1 + 1
            iY_行 = iY行No * Me.m行の高さ
            ' 行区切りの明るい線を引く
            fc.gグラフィック関係.draw直線(p1, 0, iY_行, picスケジュール1.Width - 1 - 1, iY_行, o.明影色, 1)
        Next
        Dim iX_列 As Integer
        For iX列No As Integer = 1 To Me.部屋あたりの最高_表示ベッド数
            iX_列 = iX列No * m列の幅
            ' 列区切りの明るい線を引く
            fc.gグラフィック関係.draw直線(p1, iX_列, 0, iX_列, picスケジュール1.Height - 1 - 1, o.明影色, 1)
        Next

        For iY行No As Integer = 1 To Me.m表示部屋数 - 1 + 1
            iY_行 = iY行No * Me.m行の高さ - 1
            ' 行区切りの暗い線を引く
            fc.gグラフィック関係.draw直線(p1, 0, iY_行, picスケジュール1.Width - 1, iY_行, o.暗影色, 1)
        Next
        For iX列No As Integer = 1 To Me.部屋あたりの最高_表示ベッド数
            iX_列 = iX列No * m列の幅 - 1
            ' 列区切りの暗い線を引く
            fc.gグラフィック関係.draw直線(p1, iX_列, 0, iX_列, picスケジュール1.Height - 1, o.暗影色, 1)
        Next

        ' Paints the pixel where each dark row line meets each column position in the surface
        ' color; the inner loop covers 31 positions.
        For iY行No As Integer = 1 To Me.m表示部屋数
            iY_行 = iY行No * Me.m行の高さ - 1
            For iX列No As Integer = 1 To 31
                iX_列 = iX列No * m列の幅 - 1
                fc.gグラフィック関係.draw点(p1, iX_列, iY_行, o.表面色)
            Next
        Next

        ' The empty grid is drawn even when there is no data.
        If Me.表示用_Items Is Nothing Then Exit Sub
        Dim i行番号 As Integer
        Dim iX_詳細 As Integer
        Dim i詳細位置 As Integer
        Dim i行数 As Integer
        Dim i列幅 As Integer

        '------------------------------------------------------------
        '---  ベッド単位のスケジュールを描く
        '------------------------------------------------------------

        Dim fスケジュール As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)

        For iY行No As Integer = 0 To Me.m表示部屋数 - 1
            i行番号 = Me.VScrollBar1.Value + iY行No

            ' Rows past the data, or without a bed list, are left as empty grid.
            If i行番号 >= 表示用_Items.Count OrElse 表示用_Items.Item(i行番号).ベッド情報リスト Is Nothing Then Continue For

            ' １部屋表示分スケジュールを描く。
            For iX列No As Integer = 0 To 表示用_Items.Item(i行番号).ベッド情報リスト.Count - 1
                '-----------------------------------------------
                ' 詳細
                '-----------------------------------------------
                iX_詳細 = 0
                i詳細位置 = 0
                i行数 = 0
                i列幅 = 0

                ' Each bed cell is one column minus its dark line: x = column × 170, width 169, y
                ' = row × 17, height 16.
                iX_詳細 = iX列No * m列の幅
                i列幅 = m列の幅 - 1
                i詳細位置 = iY行No * m行の高さ
                ' 行区分は部屋データでダミー行を追加しているため、追加分を行数として戻す必要はない。
                i行数 = m行の高さ - 1

                With 表示用_Items.Item(i行番号).ベッド情報リスト.Item(iX列No)
                    '-----------------------------------------------
                    ' スケジュール１つの情報
                    '-----------------------------------------------

                    Dim sスケジュール下部文字 As String = ""

                    o.文字フォント = fスケジュール

                    '★★★見出し情報取得
                    o.表面色 = Colorベッド表面色(.利用者_性別)
                    o.文字色 = Color.Black
                    o.文字表示位置 = en.表示位置.左寄せ
                    Dim s半角7 As String = " " & fc.s文字関係.Mid_半角文字数指定(.ベッド名称, 4, False) & "："
                    s半角7 = ""

                    '★★★スケジュールの種類分け、
                    Dim c状態 As en.部屋情報_利用者_状態 = .利用者_状態
                    ' For non-reserved beds the date decides. A start on the target day becomes
                    ' 入所日, and otherwise an end on it becomes 退所日, even if the stored state was
                    ' 利用中.
                    If c状態 <> en.部屋情報_利用者_状態.予約中 Then
                        If Me.対象日 = .利用開始日 Then
                            c状態 = en.部屋情報_利用者_状態.入所日
                        ElseIf Me.対象日 = .利用終了日 Then
                            c状態 = en.部屋情報_利用者_状態.退所日
                        End If
                    End If
                    Select Case c状態

                        Case en.部屋情報_利用者_状態.未定義
                            o.表面色 = Colorベッド表面色(en.部屋情報_性別.不明)

                        Case en.部屋情報_利用者_状態.予約中
                            o.表面色 = Colorベッド表面色_予約中
                            ' For reserved beds, start and end both on the target day give (当日);
                            ' otherwise a start gives the admission wording and an end the
                            ' discharge wording.
                            If Me.対象日 = .利用開始日 AndAlso Me.対象日 = .利用終了日 Then sスケジュール下部文字 = "(当日)" Else _
                            If Me.対象日 = .利用開始日 Then sスケジュール下部文字 = "(" & mConst_入所または入居 & ")" Else _
                            If Me.対象日 = .利用終了日 Then sスケジュール下部文字 = "(" & mConst_退所または退居 & ")"

                        Case en.部屋情報_利用者_状態.入所日
                            ' No label when Set入退居関連情報 set _pIs前日_退居あり. Otherwise the label is the
                            ' admission wording, or (当日) when the stay also ends on the target
                            ' day.
                            If ._pIs前日_退居あり Then
                            Else
                                sスケジュール下部文字 = "(" & mConst_入所または入居 & ")"
                                If Me.対象日 = .利用終了日 Then sスケジュール下部文字 = "(当日)"
                            End If

                        Case en.部屋情報_利用者_状態.退所日
                            ' No label when Set入退居関連情報 set _pIs翌日_入居あり.
                            If ._pIs翌日_入居あり Then
                            Else
                                sスケジュール下部文字 = "(" & mConst_退所または退居 & ")"
                            End If

                        Case en.部屋情報_利用者_状態.未利用
                            o.表面色 = Colorベッド表面色_未利用

                    End Select

                    Do While s半角7.Length > 2
                        Dim size7 As SizeF = fc.gグラフィック関係.calc文字列_高さと幅(p1, s半角7, fスケジュール)
                        If size7.Width < i列幅 Then Exit Do
                        s半角7 = Mid(s半角7, 1, Len(s半角7) - 1)
                    Loop
                    o.文字列 = s半角7
                    ' Shades use the bed's gender, which becomes 不明 unless it is 男性 or 女性.
                    o.明影色 = Colorベッド明影色(.利用者_性別)
                    o.暗影色 = Colorベッド暗影色(.利用者_性別)
                    o.文字表示Topマージン = 1
                    fc.gグラフィック関係.draw3Dボタン(p1, iX_詳細, i詳細位置, iX_詳細 + i列幅, i詳細位置 + i行数, o)

                    ' 下部コメント
                    Dim color文字色 As Color = Color.Black

                    ' The name starts 3 pixels into the cell. The incoming user's name, colored by
                    ' its state, goes at +85; without one, the bottom label goes at +120 from the
                    ' cell's left.
                    Dim i = iX_詳細 + 3
                    ' 氏名　スケジュール下部文字
                    fc.gグラフィック関係.draw文字列(p1, i, i詳細位置 + 3, .利用者_氏名, color文字色, "ＭＳ ゴシック", 9, False)

                    ' 同一日に入所してくる利用者の予定
                    If .同一日に入所してくる利用者情報 IsNot Nothing Then
                        fc.gグラフィック関係.draw文字列(p1, i + 65 + 20, i詳細位置 + 3, .同一日に入所してくる利用者情報.利用者_氏名, Me.Colorベッド文字色(.同一日に入所してくる利用者情報.利用者_状態), "ＭＳ ゴシック", 9, True)
                    Else
                        fc.gグラフィック関係.draw文字列(p1, iX_詳細 + 140 - 20, i詳細位置 + 4, sスケジュール下部文字, Color.Black, "ＭＳ ゴシック", 8, False)
                    End If
                End With
            Next

        Next
        fスケジュール.Dispose()

    End Sub

    '----------------------------------------------------------------------
    ' 
    ' 
    '----------------------------------------------------------------------
    Private Sub VScrollBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScrollBar1.ValueChanged
        ' 表示
        Me.picスケジュール1.Refresh()
        ' Scrolling changes only the offset, so both pictures repaint from the same display list.
        Me.pic見出し1.Refresh()

    End Sub
    ''' <summary>
    ''' Scrolls the room rows by one per wheel notch, clamped so the last page stays full.
    ''' </summary>
    Private Sub Panel1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseWheel
        '--------------------------------------------------------------
        '左マウスダウン中に、マウスホイールを動かすと、セルによってonmousewheelイベントが発生しないらしい。
        'ロジック追加ファイルをインスタンス化して、初期化するときに、ポイントをわたし、検出するようにした。
        '--------------------------------------------------------------
        If 0 > e.X OrElse e.X > Me.Width OrElse _
           0 > e.Y OrElse e.Y > Me.Height Then
            ' Outside the control's bounds, focus goes to the parent and the bar stays put.
            Me.Parent.Focus()
            Exit Sub
        End If
        ' One notch is a Delta of 120, so turning the wheel down (Delta -120) adds 1 and turning
        ' it up subtracts 1.
        Dim iNext As Integer = CInt(e.Delta * 1 / 120) * -1 + VScrollBar1.Value
        ' Example: with Maximum 29 and LargeChange 23 the top row can be at most 29 - 23 + 1 = 7.
        If iNext + VScrollBar1.LargeChange > VScrollBar1.Maximum + 1 Then iNext = VScrollBar1.Maximum - VScrollBar1.LargeChange + 1
        If iNext < VScrollBar1.Minimum Then iNext = VScrollBar1.Minimum
        VScrollBar1.Value = iNext
    End Sub


    ''' <summary>
    ''' Orders rooms by building, then floor, then room, with Nothing before any item.
    ''' </summary>
    Private Class sort部屋情報Data
        Implements System.Collections.Generic.IComparer(Of Myビュー_予約管理_日付別_Data)

        Public Function Compare(ByVal x As Myビュー_予約管理_日付別_Data, ByVal y As Myビュー_予約管理_日付別_Data) As Integer Implements System.Collections.Generic.IComparer(Of Myビュー_予約管理_日付別_Data).Compare
            '両方（あるいは片方）がnullかを調べる
            '※IComparerを実装していれば、Xか又はYがnullでも
            '　例外が発生しないようにしなければならない
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing AndAlso Not y Is Nothing Then
                'xのほうが小さい
                Return -1
            ElseIf Not x Is Nothing AndAlso y Is Nothing Then
                'xのほうが大きい
                Return 1
            End If

            ' Uses Visual Basic string comparison, so room '10' sorts before '9'.
            If x.建物情報 < y.建物情報 Then
                Return -1
            ElseIf x.建物情報 > y.建物情報 Then
                Return 1
            End If
            If x.フロア情報 < y.フロア情報 Then
                Return -1
            ElseIf x.フロア情報 > y.フロア情報 Then
                Return 1
            End If
            If x.部屋 < y.部屋 Then
                Return -1
            ElseIf x.部屋 > y.部屋 Then
                Return 1
            End If

            Return 0
        End Function

    End Class


    ''' <summary>
    ''' One room with its building, floor, room text and beds. The instance methods below build and
    ''' update a list of these rooms.
    ''' </summary>
    Public Class Myビュー_予約管理_日付別_Data
        Public 建物情報 As String
        Public フロア情報 As String
        Public 部屋 As String ' ベッドリストを保持することは、、、
        Public ベッド情報リスト As List(Of ベッド情報リスト_Data)

        ''' <summary>
        ''' One bed on the target day and its user, with per-day reservation flags and a link to a
        ''' second user arriving the same day.
        ''' </summary>
        Public Class ベッド情報リスト_Data

            Public コード As String
            Public 建物情報 As String
            Public ベッド名称 As String
            Public FK_利用者 As String
            Public 利用者_氏名 As String
            Public 利用者_性別 As en.部屋情報_性別
            Public 利用者_状態 As en.部屋情報_利用者_状態
            ''' <summary>
            ''' Per-day reservation flags indexed from the month's first day. The array is empty
            ''' when the target day is past the fixed cut-off, which turns off day marking in
            ''' Add部屋情報 and counting in Getベッド空き状況.
            ''' </summary>
            Public ベッド_予約日List() As Boolean
            Public 利用開始日 As Date
            Public 利用終了日 As Date
            ''' <summary>
            ''' Set by set利用者情報 when a bed that already has a user name receives another user.
            ''' </summary>
            Public 同一日に入所してくる利用者情報 As ベッド情報リスト_Data
            Public 予約確定フラグ As Boolean
            Public ベッドの種類 As String
            Public 利用形態 As String
            ''' <summary>
            ''' Set by Set入退居関連情報; they suppress the admission and discharge labels.
            ''' </summary>
            Public Property _pIs前日_退居あり As Boolean
            Public Property _pIs翌日_入居あり As Boolean
        End Class
        ''' <summary>
        ''' Fills a bed's user fields and derives its state for the target day. If the bed already
        ''' has a user name, the fields go into a new record linked as 同一日に入所してくる利用者情報 instead.
        ''' </summary>
        Private Shared Sub set利用者情報(ByVal i対象日 As Date, ByVal oベッド情報 As Myビュー_予約管理_日付別_Data.ベッド情報リスト_Data, ByVal iFK_利用者 As String, ByVal i利用開始日 As Date, ByVal i利用終了日 As Date, ByVal is予約確定 As Boolean, ByVal iベッドの種類 As String, ByVal i利用形態 As String _
                                           , Optional ByVal i予約のみ利用者名 As String = "", Optional ByVal i予約のみ利用者_性別 As en.部屋情報_性別 = en.部屋情報_性別.不明)

            Dim o利用者 As ベッド情報リスト_Data = oベッド情報
            If "" <> oベッド情報.利用者_氏名 Then
                o利用者 = New ベッド情報リスト_Data
                oベッド情報.同一日に入所してくる利用者情報 = o利用者
            End If

            Dim i利用者情報 As cCashRiyosya

            With o利用者
                ' アドレス渡しの場合、ここで設定した変数のスコープに注意！
                i対象日 = fc.d日付関係.西暦YMD(i対象日)
                ' Defaults are undefined gender, free state and an empty name; the branches below
                ' change the state only when a user is known.
                .利用者_性別 = en.部屋情報_性別.未定義
                .利用者_状態 = en.部屋情報_利用者_状態.未利用
                .FK_利用者 = iFK_利用者
                .利用開始日 = i利用開始日
                .利用終了日 = i利用終了日
                .利用者_氏名 = ""
                .予約確定フラグ = is予約確定
                .ベッドの種類 = iベッドの種類
                .利用形態 = i利用形態

                ' 予約日情報
                If i対象日 > #4/30/2017# Then
                    ' ReDim to -1 gives a zero-length array rather than Nothing, so the Length
                    ' checks elsewhere can read it.
                    ReDim .ベッド_予約日List(-1)
                Else
                    ' Indexes count from the month's first day, so the upper bound is the days from
                    ' it to the cut-off plus 1: 10 days give bounds 0 to 11 (12 elements).
                    ReDim .ベッド_予約日List(DateDiff(DateInterval.Day, fc.d日付関係.月初(i対象日), #4/30/2017#) + 1)
                End If

                ' Without a user key, only a reservation-only name fills the bed. A confirmed one
                ' becomes 利用中 by gender, and an unknown gender leaves it 未利用.
                If "" = iFK_利用者 Then
                    If i予約のみ利用者名 <> "" Then
                        .利用者_氏名 = i予約のみ利用者名
                        .利用者_性別 = i予約のみ利用者_性別
                        If .予約確定フラグ = False Then
                            .利用者_状態 = en.部屋情報_利用者_状態.予約中
                        Else
                            If .利用者_性別 = en.部屋情報_性別.男性 Then
                                .利用者_状態 = en.部屋情報_利用者_状態.利用中_男性
                            ElseIf .利用者_性別 = en.部屋情報_性別.女性 Then
                                .利用者_状態 = en.部屋情報_利用者_状態.利用中_女性
                            End If
                        End If
                    End If
                Else
                    ' User details come from mCashManager.Get利用者情報. Gender is 男性 if seibetu
                    ' contains 男, else 女性 if it contains 女, else it stays 未定義.
                    i利用者情報 = mCashManager.Get利用者情報(iFK_利用者)
                    .FK_利用者 = i利用者情報.PK_Key
                    .利用者_氏名 = i利用者情報.simei
                    If InStr(i利用者情報.seibetu, "男") > 0 Then
                        .利用者_性別 = en.部屋情報_性別.男性
                    ElseIf InStr(i利用者情報.seibetu, "女") > 0 Then
                        .利用者_性別 = en.部屋情報_性別.女性
                    End If
                    ' Order matters: an unconfirmed booking is 予約中 whatever its dates, and
                    ' otherwise a start on the target day wins over an end on it.
                    If .予約確定フラグ = False Then
                        .利用者_状態 = en.部屋情報_利用者_状態.予約中
                    ElseIf .利用開始日 = i対象日 Then
                        .利用者_状態 = en.部屋情報_利用者_状態.入所日
                    ElseIf .利用終了日 = i対象日 Then
                        .利用者_状態 = en.部屋情報_利用者_状態.退所日
                    Else
                        ' 予約確定していない場合、利用開始日以降を指定してもベッド選択画面にいかないようにすること。
                        ' >新規情報の挿入処理にて、重複の場合を除外している。
                        If .利用開始日 < i対象日 Then
                            ' Any gender other than 男性 gives 利用中_女性 here, and a start after the
                            ' target day leaves the bed 未利用.
                            If .利用者_性別 = en.部屋情報_性別.男性 Then
                                .利用者_状態 = en.部屋情報_利用者_状態.利用中_男性
                            Else
                                .利用者_状態 = en.部屋情報_利用者_状態.利用中_女性
                            End If
                        End If
                    End If
                End If
            End With

        End Sub

        ''' <summary>
        ''' Sets the code, name and building for a bed, then delegates the user fields. The building
        ''' is the third character of the code, e.g. AB3-101 gives 3.
        ''' </summary>
        Private Shared Sub setベッド情報(ByVal iコード As String, ByVal iベッド名称 As String _
                           , ByVal i対象日 As Date, ByRef oベッド情報 As Myビュー_予約管理_日付別_Data.ベッド情報リスト_Data, ByVal iFK_利用者 As String, ByVal i利用開始日 As Date, ByVal i利用終了日 As Date, ByVal is予約確定 As Boolean, ByVal iベッドの種類 As String, ByVal i利用形態 As String _
                           , Optional ByVal i予約のみ利用者名 As String = "", Optional ByVal i予約のみ利用者_性別 As en.部屋情報_性別 = en.部屋情報_性別.不明)

            With oベッド情報
                .コード = iコード
                .建物情報 = Mid(.コード, 3, 1)
                .ベッド名称 = iベッド名称
                Myビュー_予約管理_日付別_Data.set利用者情報(i対象日, oベッド情報, iFK_利用者, i利用開始日, i利用終了日, is予約確定, iベッドの種類, i利用形態, i予約のみ利用者名, i予約のみ利用者_性別)
            End With
        End Sub

        ''' <summary>
        ''' Adds one bed for the target day into the room list, merging by floor and room. An
        ''' existing bed code updates in place and marks day i何日目, a new code is inserted into its
        ''' room in bed-name order, and an unknown room is appended.
        ''' </summary>
        Public Sub Add部屋情報(ByVal ioリスト As List(Of Myビュー_予約管理_日付別_Data), ByVal iコード As String, ByVal iフロア情報 As String, ByVal i部屋 As String, ByVal iベッド名称 As String _
                               , ByVal i対象日 As Date, ByVal i何日目 As Integer, ByVal iFK_利用者 As String _
                               , Optional ByVal i利用開始日 As Date = Nothing, Optional ByVal i利用終了日 As Date = Nothing, Optional ByVal is予約確定 As Boolean = False, Optional ByVal iベッドの種類 As String = "", Optional ByVal i利用形態 As String = "" _
                               , Optional ByVal i予約のみ利用者名 As String = "", Optional ByVal i予約のみ利用者_性別 As en.部屋情報_性別 = en.部屋情報_性別.不明)

            Dim o As Myビュー_予約管理_日付別_Data

            For Each oCas As Myビュー_予約管理_日付別_Data In ioリスト
                With oCas
                    If .フロア情報 = iフロア情報 AndAlso .部屋 = i部屋 Then
                        If .ベッド情報リスト IsNot Nothing Then
                            For Each ベッド情報 As Myビュー_予約管理_日付別_Data.ベッド情報リスト_Data In .ベッド情報リスト
                                With ベッド情報
                                    If .コード = iコード Then
                                        ' 同じ人が、別の部屋に泊まれるとまずいので、残しておきます。
                                        If "" <> .FK_利用者 AndAlso .FK_利用者 <> iFK_利用者 Then
                                            fc._Assert(.コード <> iコード, "登録済みベッド情報！ダブルブッキング？")
                                            Exit Sub
                                        End If

                                        ' 未利用日で入所中を判断するため
                                        ' 自分で赤くした日にちをコンピュータが塗りつぶす場合、１泊の予約中人を想定していない。
                                        If 0 < .ベッド_予約日List.Length Then
                                            ' The bed is refreshed and the day marked only when
                                            ' the day list has entries; otherwise the existing bed
                                            ' is left as it is.
                                            Myビュー_予約管理_日付別_Data.setベッド情報(iコード, iベッド名称, i対象日, ベッド情報, iFK_利用者, i利用開始日, i利用終了日, is予約確定, iベッドの種類, i利用形態, i予約のみ利用者名, i予約のみ利用者_性別)
                                            ' i何日目 is a 0-based index from the month's first day
                                            ' and must lie within the list.
                                            .ベッド_予約日List(i何日目) = True
                                        End If
                                        Exit Sub
                                    End If
                                End With
                            Next
                            ' 部屋は存在するが、ベッド情報は初期化
                            Dim oベッド情報 As New Myビュー_予約管理_日付別_Data.ベッド情報リスト_Data
                            Myビュー_予約管理_日付別_Data.setベッド情報(iコード, iベッド名称, i対象日, oベッド情報, iFK_利用者, i利用開始日, i利用終了日, is予約確定, iベッドの種類, i利用形態, i予約のみ利用者名, i予約のみ利用者_性別)
                            For i As Integer = 0 To .ベッド情報リスト.Count - 1
                                ' Inserts before the first bed whose name sorts after it: beds b
                                ' and d with a new c give b, c, d, and a name past all others goes
                                ' last.
                                If oベッド情報.ベッド名称 < .ベッド情報リスト.Item(i).ベッド名称 Then
                                    .ベッド情報リスト.Insert(i, oベッド情報)
                                    Exit Sub
                                End If
                            Next
                            .ベッド情報リスト.Add(oベッド情報)
                            Exit Sub
                        End If
                    End If
                End With
            Next

            o = New Myビュー_予約管理_日付別_Data
            With o
                ' The room's building comes from the third character of the bed code, the same
                ' rule as setベッド情報.
                .建物情報 = Mid(iコード, 3, 1)
                .フロア情報 = iフロア情報
                .部屋 = i部屋

                ' 部屋が登録されていないため、新規登録とする。
                Dim oベッド情報 As New Myビュー_予約管理_日付別_Data.ベッド情報リスト_Data
                Myビュー_予約管理_日付別_Data.setベッド情報(iコード, iベッド名称, i対象日, oベッド情報, iFK_利用者, i利用開始日, i利用終了日, is予約確定, iベッドの種類, i利用形態, i予約のみ利用者名, i予約のみ利用者_性別)
                ' 未利用日で入所中を判断するため
                If 0 < oベッド情報.ベッド_予約日List.Length Then
                    oベッド情報.ベッド_予約日List(i何日目) = True
                End If
                ' A new room always gets its bed list with this bed, as an existing room gets a new bed.
                .ベッド情報リスト = New List(Of Myビュー_予約管理_日付別_Data.ベッド情報リスト_Data)
                .ベッド情報リスト.Add(oベッド情報)
            End With

            ioリスト.Add(o)
        End Sub

        ''' <summary>
        ''' Fills the user fields of the first bed in the list with the given code; if none matches,
        ''' nothing changes.
        ''' </summary>
        Public Sub Add利用者情報(ByVal ioリスト As List(Of Myビュー_予約管理_日付別_Data), ByVal iベッドコード As String, ByVal i対象日 As Date, ByVal iFK_利用者 As String, ByVal i利用開始日 As Date, ByVal i利用終了日 As Date, ByVal is予約確定 As Boolean, ByVal iベッドの種類 As String, ByVal i利用形態 As String _
                                      , Optional ByVal i予約のみ利用者名 As String = "", Optional ByVal i予約のみ利用者_性別 As en.部屋情報_性別 = en.部屋情報_性別.不明)

            For Each oCAS As Myビュー_予約管理_日付別_Data In ioリスト
                If oCAS.ベッド情報リスト Is Nothing Then Continue For
                For Each oベッド情報 As Myビュー_予約管理_日付別_Data.ベッド情報リスト_Data In oCAS.ベッド情報リスト
                    If iベッドコード = oベッド情報.コード Then
                        Myビュー_予約管理_日付別_Data.set利用者情報(i対象日, oベッド情報, iFK_利用者, i利用開始日, i利用終了日, is予約確定, iベッドの種類, i利用形態, i予約のみ利用者名, i予約のみ利用者_性別)
                        Exit Sub
                    End If
                Next
            Next
        End Sub
        ''' <summary>
        ''' For each bed with a user, scans every reservation of that user. One ending the day
        ''' before the bed's start sets _pIs前日_退居あり, and one starting the day after the bed's end
        ''' sets _pIs翌日_入居あり.
        ''' </summary>
        Public Sub Set入退居関連情報(ByVal ioリスト As List(Of Myビュー_予約管理_日付別_Data), ByVal i全部屋予約情報リスト As List(Of cデータ_予約情報))
            For Each oCAS As Myビュー_予約管理_日付別_Data In ioリスト
                If oCAS.ベッド情報リスト Is Nothing Then Continue For
                For Each oベッド情報 As Myビュー_予約管理_日付別_Data.ベッド情報リスト_Data In oCAS.ベッド情報リスト
                    ' Flags reset first, so a repeated call reflects only the current
                    ' reservations.
                    oベッド情報._pIs翌日_入居あり = False
                    oベッド情報._pIs前日_退居あり = False
                    If "" = oベッド情報.FK_利用者 Then Continue For
                    For Each o予約情報 As cデータ_予約情報 In i全部屋予約情報リスト
                        If o予約情報.FK_利用者 <> oベッド情報.FK_利用者 Then Continue For
                        ' （月間スケジュール ---＞ 全部屋予約情報リストは）一日(0時から終了時刻)スケジュールが開始日と終了日で別れているため、判定は簡単に行える。
                        If fc.d日付関係.西暦YMD_Date(o予約情報.終了日) = fc.d日付関係.翌日または前日(fc.d日付関係.西暦YMD_Date(oベッド情報.利用開始日), -1) Then oベッド情報._pIs前日_退居あり = True
                        If fc.d日付関係.西暦YMD_Date(o予約情報.開始日) = fc.d日付関係.翌日または前日(fc.d日付関係.西暦YMD_Date(oベッド情報.利用終了日), 1) Then oベッド情報._pIs翌日_入居あり = True
                    Next
                Next
            Next
        End Sub
        ''' <summary>
        ''' Marks each day from start to end as reserved for the bed with the given code, clamped to
        ''' the month's first day and the day list's range. It relies on the list having been sized
        ''' from the same month start.
        ''' </summary>
        Public Sub Set予約日情報(ByVal ioリスト As List(Of Myビュー_予約管理_日付別_Data), ByVal i基準月_初日 As Date, ByVal iコード As String, ByVal i開始日 As Date, ByVal i終了日 As Date)
            ' 日付ごとにオブジェクトが存在しているため、有効な日付内でチェックする。
            ' 何日目かをリストデータのindexと対応づけているため、基準日の初日を取得しておく。
            i基準月_初日 = fc.d日付関係.月初(i基準月_初日)

            ' A range ending before the month starts marks nothing.
            If i終了日 < i基準月_初日 Then
                Exit Sub
            End If
            For Each oCas As Myビュー_予約管理_日付別_Data In ioリスト
                With oCas
                    If .ベッド情報リスト Is Nothing Then Continue For
                    For Each oBed As Myビュー_予約管理_日付別_Data.ベッド情報リスト_Data In .ベッド情報リスト
                        With oBed
                            If .コード = iコード Then
                                If i開始日 < i基準月_初日 Then i開始日 = i基準月_初日
                                ' i equals the upper bound from set利用者情報's ReDim. When the end
                                ' lies i or more days after the month start, it is pulled back to
                                ' day i - 1; with i 11, an end 15 days after becomes index 10.
                                Dim i As Integer = CInt(DateDiff(DateInterval.Day, i基準月_初日, #4/30/2017#)) + 1
                                If i <= DateDiff(DateInterval.Day, i基準月_初日, i終了日) Then i終了日 = fc.d日付関係.翌日または前日(i基準月_初日, i - 1)
                                Dim d As Date = i開始日
                                ' Indexes are days since the month start, so the month's first day
                                ' is index 0; an inverted range marks nothing.
                                Do While d <= i終了日
                                    .ベッド_予約日List(DateDiff(DateInterval.Day, i基準月_初日, d)) = True
                                    d = fc.d日付関係.翌日または前日(d, 1)
                                Loop
                                Exit Sub
                            End If
                        End With
                    Next
                End With
            Next
        End Sub
        ''' <summary>
        ''' Counts beds free on the given day whose run of free days is long enough for each
        ''' category. The day number is 1-based, so day 1 reads index 0. A threshold of -1 counts
        ''' only beds free through the end of the day list.
        ''' </summary>
        Public Sub Getベッド空き状況(ByVal ioリスト As List(Of Myビュー_予約管理_日付別_Data), ByVal iビュー表示月の初日からの日数 As Integer, ByRef o介護施設_空きベッド数 As Integer, ByRef oショート_空きベッド数 As Integer, Optional ByVal i介護施設_空き日数 As Integer = 90, Optional ByVal iショート_空き日数 As Integer = 6)
            ' 当日から前後6日間空きベッドがある場合をカウントする。
            o介護施設_空きベッド数 = 0
            oショート_空きベッド数 = 0

            For Each oCas As Myビュー_予約管理_日付別_Data In ioリスト
                With oCas
                    If .ベッド情報リスト Is Nothing Then Continue For
                    For Each oBed As Myビュー_予約管理_日付別_Data.ベッド情報リスト_Data In .ベッド情報リスト
                        With oBed
                            ' Beds with an empty day list, or reserved on that day, are skipped.
                            If 0 < .ベッド_予約日List.Length AndAlso Not .ベッド_予約日List(iビュー表示月の初日からの日数 - 1) Then
                                '-- 指定された滞在日数より連続して誰も予約していない場合は、空きベッドとしてカウントする。
                                Dim i空き日数 As Integer = 0
                                Dim i As Integer = 0
                                ' When the loop finds no reservation, i ends equal to the list
                                ' length, which is how the -1 thresholds test for free-to-the-end.
                                ' Example: length 12 from index 3 with no reservation gives 9 free
                                ' days and i 12.
                                For i = iビュー表示月の初日からの日数 - 1 To .ベッド_予約日List.Length - 1
                                    If .ベッド_予約日List(i) Then Exit For
                                    i空き日数 += 1
                                Next
                                If -1 = iショート_空き日数 AndAlso i = .ベッド_予約日List.Length Then
                                    oショート_空きベッド数 += 1
                                ElseIf -1 <> iショート_空き日数 AndAlso iショート_空き日数 <= i空き日数 Then
                                    oショート_空きベッド数 += 1
                                End If

                                If -1 = i介護施設_空き日数 AndAlso i = .ベッド_予約日List.Length Then
                                    o介護施設_空きベッド数 += 1
                                ElseIf -1 <> i介護施設_空き日数 AndAlso i介護施設_空き日数 <= i空き日数 Then
                                    o介護施設_空きベッド数 += 1
                                End If
                            End If
                        End With
                    Next
                End With
            Next

        End Sub

        ''' <summary>
        ''' Builds combo entries from the rooms' floor values, gathered through cSqlString.Add and
        ''' read back from its List. Each entry passes the floor as both arguments of cComboData.
        ''' </summary>
        Public Shared Function Makeフロア情報リスト(ByVal ioリスト As List(Of Myビュー_予約管理_日付別_Data)) As List(Of cComboData)
            Dim result As New List(Of cComboData)
            Dim ワーク As New cSqlString

            For Each mcas As Myビュー_予約管理_日付別_Data In ioリスト
                ワーク.Add(mcas.フロア情報, True, "", ",", "")
            Next
            For Each sフロア As String In ワーク.List
                result.Add(New cComboData(sフロア, sフロア))
            Next

            Return result
        End Function

    End Class


End Class
