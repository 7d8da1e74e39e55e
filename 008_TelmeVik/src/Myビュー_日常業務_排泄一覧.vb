' Draws a one-day excretion chart: an hour ruler (picゲージ), a column of resident names (pic氏名1) and
' a grid (picスケジュール1) where each record dated 対象日 appears as a bar in its resident's row. The
' Items setter supplies the rows and sizes VScrollBar1, whose Value is the Items index shown in
' the top visible row. Every handler maps a pointer Y to a row the same way: Fix(Y / mTimeHeight)
' plus VScrollBar1.Value. Pointer X maps to time through m1分当りのドット数 and mビュー_開始時間. A MouseDown in
' either picture selects a resident or a record and clears the other selection, and the
' double-click events report that selection or a new record built from the clicked position.
Option Strict On

Public Class Myビュー_日常業務_排泄一覧
    Inherits System.Windows.Forms.UserControl

#Region " 変数定義 "
	''' <summary>
	''' Record dates are compared with this as 和暦YMD date strings, and the view start time is built
	''' from its date plus mビュー_開始時間.
	''' </summary>
	Public 対象日 As Date
	''' <summary>
	''' Hour of day that the leftmost grid column stands for; the ruler labels, bar positions, the
	''' time marker and new-record times all count from it.
	''' </summary>
	Private mビュー_開始時間 As Integer = 0			'表示開始時間

	Private mTimeWidth As Integer = 28			'１ｺﾏあたりのDot数
	Private mTimeHeight As Integer = 17			'１利用者あたりのDot数
	''' <summary>
	''' Also sets the scroll bar page size in the Items setter and bounds the row loops in both
	''' Paint handlers.
	''' </summary>
	Private m表示利用者数 As Integer = 27		'表示する利用者の行数
	''' <summary>
	''' Horizontal pixels per minute, computed only in the constructor from the grid width, so every
	''' time-to-X conversion depends on that width.
	''' </summary>
	Private m1分当りのドット数 As Double         'ピクセル単位計算用
	'-------------------------------------------------------------------
	'Click・Selected項目
	'-------------------------------------------------------------------
    Private mSelectedスケジュール As cV4_日常業務_排泄管理_利用者.c排泄_Data   'Selectされているスケジュール
	''' <summary>
	''' Holds a resident key, with "" meaning no selection; a MouseDown on the grid clears it, just
	''' as a MouseDown on the names clears the selected record.
	''' </summary>
	Private mSelected利用者 As String			'Selectされている利用者
    Public ReadOnly Property _Myビュー開始時間() As Integer
        Get
            Return mビュー_開始時間
        End Get
    End Property
    Public Property Clickスケジュール() As cV4_日常業務_排泄管理_利用者.c排泄_Data
        Get
            Return mSelectedスケジュール
        End Get
        Set(ByVal value As cV4_日常業務_排泄管理_利用者.c排泄_Data)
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
	'-------------------------------------------------------------------
	' ToolTip用座標記録変数
	'-------------------------------------------------------------------
    Private m氏名ToolTipX As Integer = 0        'X座標
    Private m氏名ToolTipY As Integer = 0        'Y座標
    Private mスケジュールToolTipX As Integer = 0        'X座標
    Private mスケジュールToolTipY As Integer = 0        'Y座標
    '-------------------------------------------------------------------
    'イベント
    '-------------------------------------------------------------------
    Public Event _MyスケジュールDoubleClick(ByVal sender As Myビュー_日常業務_排泄一覧, ByVal Selected排泄パラメータ As cV4_日常業務_排泄管理_利用者.c排泄_Data)
    ''' <summary>
    ''' Both events are raised from double-click handlers; the schedule event carries either the
    ''' selected record or a new one flagged Isダブルクリック新規.
    ''' </summary>
    Public Event _My氏名DoubleClick(ByVal sender As Myビュー_日常業務_排泄一覧, ByVal SelectedFK_利用者 As String)

#End Region

#Region " コンストラクタ・ロード "

    Public Sub New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        Me.InitializeComponent()

        'ユーザー設定の初期化処理はこの後に追加してください。
		VScrollBar1.Value = 0
		VScrollBar1.Minimum = 0
		' This first page size is Fix(27 / 2) = 13; the Items setter replaces it with the full 27
		' rows once data with a different count arrives.
		VScrollBar1.LargeChange = CInt(Fix(m表示利用者数 / 2))
        VScrollBar1.SmallChange = 1
        VScrollBar1.Enabled = False
        ' For example, a 672-pixel grid (24 columns of 28) gives 672 / 1440 ≈ 0.4667 pixels per
        ' minute.
        m1分当りのドット数 = (Me.picスケジュール1.Width) / (24 * 60)
		' At design time 対象日 keeps its default Date value; only at run time is it set to the
		' current day.
		If fc._Isデザインモード() Then
		Else
            対象日 = fc.d日付関係.当日()
		End If
    End Sub

    Private Sub Myビュー_日常業務デイ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
#End Region

#Region " pic_ゲージ "
    Private Sub picゲージ_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picゲージ.Paint

        Dim g As Graphics = e.Graphics
        Dim AbsoluteX As Integer = 0
        Dim i As Integer
        Dim RelativeI As Integer
        ' Runs 25 times so the closing tick at i = 24 gets a label, while only 24 columns get a
        ' coloured band.
        For i = 0 To 24
            RelativeI = i + Me.mビュー_開始時間
            ' Wraps hours past midnight: with a start hour of 22, i = 3 gives 25, shown as hour 1.
            If RelativeI > 23 Then RelativeI = RelativeI - 24
            AbsoluteX = Me.picスケジュール1.Left + (i * Me.mTimeWidth)
            If (i Mod 2) = 0 Then               '偶数回のループの時に時刻を表示
                fc.gグラフィック関係.draw文字列(g, AbsoluteX - 5, 4, CStr(RelativeI), Color.Black)
            End If
            If i = 24 Then Exit For             '表示時間軸目盛り
            '表示時間軸背景色
            Dim c As Color = Color.Blue
            ' Hours 6–7 and 18–21 get light green, 8–17 yellow, and all other hours keep blue; the
            ' jumps to aa skip the daytime test once green is chosen.
            If 6 <= RelativeI AndAlso RelativeI < 8 Then
                c = Color.FromArgb(126, 255, 129)
                GoTo aa
            ElseIf 18 <= RelativeI AndAlso RelativeI < 22 Then   '夕刻
                c = Color.FromArgb(126, 255, 129)
                GoTo aa
            End If
            If 8 <= RelativeI AndAlso RelativeI < 18 Then   '昼
                c = Color.Yellow
            End If
aa:
            fc.gグラフィック関係.draw直線(g, AbsoluteX, 16, AbsoluteX + Me.mTimeWidth - 1, 16, c, 1)
        Next i
    End Sub
#End Region

#Region " Pic氏名 "

    ''' <summary>
    ''' Resident key of the row last under the pointer in either picture; pic氏名1_Paint greys that
    ''' name. It is only ever overwritten, never cleared.
    ''' </summary>
    Private IsMouseMovedKey As String = ""

#Region " イベント "
    Private Sub pic氏名1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic氏名1.MouseDoubleClick
        ' The preceding MouseDown has already set or cleared mSelected利用者, so a double-click below
        ' the last resident raises nothing.
        If "" <> Me.mSelected利用者 Then
            RaiseEvent _My氏名DoubleClick(Me, Me.mSelected利用者)
        End If
    End Sub

    Private Sub pic氏名1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic氏名1.MouseDown
        ' k is the visible row and j the Items index: e.Y = 40 with 17-pixel rows gives k = 2, and
        ' a scroll value of 10 gives j = 12.
        Dim i, j, k As Integer

        k = CInt(Fix(e.Y / Me.mTimeHeight))   ' / ＝それぞれを１０進数に変換した後の除算結果。
        j = VScrollBar1.Value + k
        Me.mSelectedスケジュール = Nothing     'スケジュールの選択解除
        ' The grid is repainted at once so the outline of the record deselected above disappears.
        Me.picスケジュール1.Refresh()
        Me.mSelected利用者 = ""                '利用者の選択解除
        If k < Me.Items.Count Then
            Me.mSelected利用者 = Me.Items(j).FK_利用者

            ' Picking a resident here also resets the shared resident list and stores the key in
            ' mFirstCare_共通情報, so other views follow the same resident.
            m利用者リスト.mClick利用者_内部キー = ""
            m利用者リスト.UnSelectRiyosyaList()
            m利用者リスト.RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, False)
            mFirstCare_共通情報.Selected利用者Key = Me.mSelected利用者
        End If
        Me.pic氏名1.Refresh()

    End Sub

#End Region

    Private Sub pic氏名1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic氏名1.MouseLeave
        Me.ToolTip1.Hide(Me.pic氏名1)
    End Sub


    Private Sub pic氏名1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic氏名1.MouseMove

        Dim i, j, k As Integer

        k = CInt(Fix(e.Y / Me.mTimeHeight))   ' / ＝それぞれを１０進数に変換した後の除算結果。
        j = VScrollBar1.Value + k

        ' Rows past the last resident hide the tooltip and leave the hover highlight unchanged.
        If k >= Me.Items.Count Then
            ToolTip1.Hide(pic氏名1)
            Exit Sub
        End If

        Me.pic氏名1.Focus()

        ' Storing the last position means an event repeated at the same point neither repaints nor
        ' shows the tooltip again.
        If e.X <> Me.m氏名ToolTipX OrElse e.Y <> Me.m氏名ToolTipY Then
            'Focusがない場合、初回のMouseMoveを検知できない。
            Me.m氏名ToolTipX = e.X
            Me.m氏名ToolTipY = e.Y

            Me.IsMouseMovedKey = Me.Items(j).FK_利用者
            Me.pic氏名1.Refresh()

            Dim str As String = ""
            With Me.Items(j)
            End With
            ToolTip1.Show(str, Me.pic氏名1, e.X + 5, e.Y + 10)
        End If

    End Sub

    Private Sub pic氏名1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic氏名1.Paint
        If fc._Isデザインモード() Then Exit Sub

        Dim g As Graphics = e.Graphics
        Dim 描画対象行Y, i As Integer
        Dim 対象indexInt As Integer
        Dim para_body As xData.g3D_Data
        ' The font is created on each paint and disposed after the loop, so it never outlives one
        ' paint.
        Dim フォント1 As New System.Drawing.Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        ' All 27 rows are drawn as buttons; rows past the end of Items get a button with no name.
        For 描画対象行Y = 0 To m表示利用者数 - 1
            対象indexInt = VScrollBar1.Value + 描画対象行Y

            '★利用者の描画------------------------------------------------------------
            para_body = New xData.g3D_Data
            para_body.Isグラデーション = False
            para_body.表面色 = Color.White
            para_body.明影色 = Color.FromArgb(244, 248, 251)
            para_body.暗影色 = Color.FromArgb(155, 155, 155)			'通常のUIボタンカラー
            para_body.文字フォント = フォント1
            para_body.文字色 = Color.Black
            para_body.文字表示位置 = en.表示位置.左寄せ
            If fc._Isデザインモード() Then
                para_body.文字列 = (描画対象行Y + 1).ToString & "人目"
            Else
                If 対象indexInt < Me.Items.Count Then
                    ' The name shown comes from mCashManager by FK_利用者, not from the row's 氏名
                    ' field.
                    para_body.文字列 = mCashManager.Get利用者情報(Me.Items(対象indexInt).FK_利用者).simei
                End If
            End If
            If fc._Isデザインモード() = False Then
                If 対象indexInt < Me.Items.Count Then
                    If Me.IsMouseMovedKey = Me.Items(対象indexInt).FK_利用者 Then
                        para_body.表面色 = Color.FromArgb(200, 200, 200)
                    End If
                End If
            End If
            fc.gグラフィック関係.draw3Dボタン(g, 0, 描画対象行Y * mTimeHeight, Me.pic氏名1.Width + 1, 描画対象行Y * mTimeHeight + mTimeHeight - 1, para_body)
            If fc._Isデザインモード() = False Then
                If 対象indexInt < Me.Items.Count Then
                    ' The selected resident is outlined in blue over the button, one pixel inside
                    ' its edges.
                    If Me.Items(対象indexInt).FK_利用者 = Me.mSelected利用者 Then
                        fc.gグラフィック関係.draw四角形(g, 1, 描画対象行Y * mTimeHeight, Me.pic氏名1.Width - 1, 描画対象行Y * mTimeHeight + mTimeHeight - 1 - 1, Color.Blue, 1)
                    End If
                End If
            End If
        Next

        フォント1.Dispose()
    End Sub
#End Region

#Region " Pic_Schedule "

#Region " イベント "

    Private Sub picスケジュール1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseDoubleClick

        ' mSelectedスケジュール was set by the MouseDown of this same double-click, so Nothing means
        ' empty space was clicked and a new record is wanted.
        If Me.mSelectedスケジュール Is Nothing Then
            '新規
            Dim para As New cV4_日常業務_排泄管理_利用者.c排泄_Data
            ' Despite its name this is minutes since the view start: e.X = 100 at 0.4667 pixels
            ' per minute gives about 214.3 minutes.
            Dim mm1分当りのドット数 As Double = CDbl(e.X / Me.m1分当りのドット数)        'Doubleで計算
            Dim i, j, k As Integer

            k = CInt(Fix(e.Y / Me.mTimeHeight))   ' / ＝それぞれを１０進数に変換した後の除算結果。
            j = VScrollBar1.Value + k

            If j < Me.Items.Count Then
                Dim plist As Myビュー_日常業務_排泄一覧.排泄一覧_パラメータ
                Dim リストindex As Integer = CInt(j)
                plist = Me.Items(リストindex)
                '-------------------------------------------------------------------------
                '画面位置から時分作成
                Dim dd As Date = CDate(fc.d日付関係.西暦YMD(Me.対象日) & " " & Me.mビュー_開始時間 & ":0:0").AddHours(Math.Floor(mm1分当りのドット数 / 60))
                '-------------------------------------------------------------
                '新規作成
                para.記録日時 = dd
                para.Isダブルクリック新規 = True
                para.FK_利用者 = plist.FK_利用者
                RaiseEvent _MyスケジュールDoubleClick(Me, para)            'クラス変数をメンバ構成として持っているクラスをイベント通知してもらう
            End If
        Else
            '編集
            RaiseEvent _MyスケジュールDoubleClick(Me, Me.mSelectedスケジュール)            'クラス変数をメンバ構成として持っているクラスをイベント通知してもらう
        End If
    End Sub

    Private Sub picスケジュール1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picスケジュール1.MouseLeave
        Me.ToolTip1.Hide(Me.picスケジュール1)
    End Sub

#Region " ToolTip用 "


    Private Sub picスケジュール1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseDown

        ' Clearing the resident and repainting the names first keeps at most one of the two
        ' selections active.
        Me.mSelected利用者 = ""                '利用者の選択解除
        pic氏名1.Refresh()
        ' Becomes Nothing on empty space, which switches the next double-click into creating a new
        ' record.
        Me.mSelectedスケジュール = find(e.X, e.Y)

        If Me.mSelectedスケジュール IsNot Nothing Then
            ' Only a hit updates the shared selected-resident key; a miss leaves it as it was.
            mFirstCare_共通情報.Selected利用者Key = mSelectedスケジュール.FK_利用者
        End If

        Me.picスケジュール1.Refresh()

    End Sub
    Private Sub picスケジュール1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseMove
        Dim i, j, k As Integer
        Dim IsNoSchedule As Boolean
        Dim para1 As cV4_日常業務_排泄管理_利用者.c排泄_Data

        k = CInt(Fix(e.Y / Me.mTimeHeight))   ' / ＝それぞれを１０進数に変換した後の除算結果。
        j = VScrollBar1.Value + k

        If k >= Me.Items.Count Then
            ToolTip1.Hide(picスケジュール1)
            Exit Sub
        End If

        ' Hovering over the grid also greys the matching name, so the two pictures share one hover
        ' row.
        Me.IsMouseMovedKey = Me.Items(j).FK_利用者
        Me.pic氏名1.Refresh()


        picスケジュール1.Focus()
        IsNoSchedule = False
        para1 = find(e.X, e.Y)
        If para1 Is Nothing Then
            ToolTip1.Hide(picスケジュール1)
        Else
            If e.X <> Me.mスケジュールToolTipX OrElse e.Y <> Me.mスケジュールToolTipY Then
                Me.mスケジュールToolTipX = e.X
                Me.mスケジュールToolTipY = e.Y

                Dim str As String = ""
                With para1
                    str &= "【利用者】" & mCashManager.Get利用者情報(.FK_利用者).simei & vbCrLf
                    str &= "【記録日時】" & fc.d日付関係.和暦YMDHM(.記録日時) & vbCrLf
                    str &= "【記録者】" & mCashManager.Get職員情報(.記録者).氏名 & vbCrLf
                    ' 排泄用具 holds tab-separated items that are rejoined with commas, so "A" Tab "B"
                    ' appears as "A,B" on one line.
                    Dim Sp() As String = Split(.排泄用具, vbTab)        'vbTabで区切る
                    For i = 0 To Sp.Length - 1
                        str &= Sp(i)
                        If i <> Sp.Length - 1 Then
                            str &= ","
                        End If
                    Next
                    str &= vbCrLf

                    ' The incontinence line appears only when 失禁 is exactly "1".
                    If .失禁 = "1" Then
                        str &= "失禁あり" & vbCrLf
                    End If
                    str &= "【排尿量】" & .排尿量 & vbCrLf
                    str &= "【排尿形態】" & .排尿形態 & vbCrLf
                    str &= "【排便量】" & .排便量 & vbCrLf
                    str &= "【排便形態】" & .排便形態 & vbCrLf
                    str &= "【コメント】" & .コメント
                End With
                ToolTip1.Show(str, picスケジュール1, e.X + 5, e.Y + 10)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hit-tests a grid point and returns the record drawn there, or Nothing. MouseDown and
    ''' MouseMove both rely on it, so selection and tooltips use the same geometry as the bars.
    ''' </summary>
    Private Function find(ByVal x As Integer, ByVal y As Integer) As cV4_日常業務_排泄管理_利用者.c排泄_Data
        Dim i, j, k As Integer
        k = CInt(Fix(y / Me.mTimeHeight))   ' / ＝それぞれを１０進数に変換した後の除算結果。
        j = VScrollBar1.Value + k

        If j < Me.Items.Count Then
            ' Walking from the end means that where bars overlap, the one drawn last, and so on
            ' top, wins.
            For i = Me.Items(j).個別パラメータリスト.Count - 1 To 0 Step -1       '　スケジュールの時間帯に、同じ利用者２つの事があるとき（前後）の説明をオレンジ位置優先とする
                '上↑のため、最後から検索する。
                Dim left, width As Integer
                left = 0        'X座標
                width = 0       'X座標
                Dim para1 As cV4_日常業務_排泄管理_利用者.c排泄_Data
                para1 = Me.Items(j).個別パラメータリスト(i)
                With para1
                    ' Records dated on other days are skipped, matching the filter in
                    ' picスケジュール1_Paint so that only visible bars can be hit.
                    If fc.d日付関係.和暦YMD(.記録日時, False) = fc.d日付関係.和暦YMD(対象日, False) Then
                        calc時間To座標Left_Width(False, .記録日時, ._記録終了時間, left, width)
                        ' Both edges count as hits, so a click exactly on left + width still
                        ' selects the bar.
                        If left <= x AndAlso x <= left + width Then
                            Return para1
                        End If
                    End If
                End With
            Next
        End If
        Return Nothing
    End Function

#End Region

#End Region

    Private Sub picスケジュール1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picスケジュール1.Paint
        If fc._Isデザインモード() Then Exit Sub

        Dim g As Graphics = e.Graphics
        Dim para_body As xData.g3D_Data
        Dim Y, X, i, aaa, 対象indexInt As Integer

        '背景------------------------------------------------------------
        para_body = New xData.g3D_Data
        para_body.Isグラデーション = False
        para_body.表面色 = Color.FromArgb(245, 245, 245)
        para_body.明影色 = Color.White
        para_body.暗影色 = Color.FromArgb(155, 155, 155)
        ' The background is drawn first, then the grid, then the bars, so bars cover the lines.
        fc.gグラフィック関係.draw3D矩形(g, 0, 0, Me.picスケジュール1.Width - 1, Me.picスケジュール1.Height - 1, para_body)
        '横の線------------------------------------------------------------
        For Y = 1 To m表示利用者数 - 1
            aaa = Y * mTimeHeight
            fc.gグラフィック関係.draw直線(g, 0, aaa, Me.picスケジュール1.Width - 1 - 1, aaa, para_body.明影色, 1)
        Next Y
        '縦の線------------------------------------------------------------
        For X = 1 To 23
            aaa = X * Me.mTimeWidth
            fc.gグラフィック関係.draw直線(g, aaa, 0, aaa, Me.picスケジュール1.Height - 1 - 1, para_body.明影色, 1)
        Next X

        '棒グラフ（横）区切り線
        For Y = 1 To m表示利用者数 - 1
            aaa = Y * Me.mTimeHeight - 1
            fc.gグラフィック関係.draw直線(g, 0, aaa, Me.picスケジュール1.Width - 1, aaa, para_body.暗影色, 1)
        Next Y
        '棒グラフ（縦）区切り線
        For X = 1 To 23
            aaa = X * mTimeWidth - 1
            fc.gグラフィック関係.draw直線(g, aaa, 0, aaa, Me.picスケジュール1.Height - 1, para_body.暗影色, 1)
        Next X

        '縦横の点(横)------------------------------------------------------------
        For Y = 1 To m表示利用者数
            aaa = Y * Me.mTimeHeight - 1
            For X = 1 To 24
                Dim bbb As Integer = X * mTimeWidth - 1
                fc.gグラフィック関係.draw点(g, bbb, aaa, para_body.明影色)
            Next X
        Next Y

        '棒グラフ   ([マウスOver]を除外処理) --------------------------------------------------
        If fc._Isデザインモード() Then Exit Sub

        Dim フォント1 As New System.Drawing.Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        For Y = 0 To m表示利用者数 - 1
            対象indexInt = VScrollBar1.Value + Y
            If 対象indexInt < Me.Items.Count Then
                For Each para1 As cV4_日常業務_排泄管理_利用者.c排泄_Data In Me.Items(対象indexInt).個別パラメータリスト
                    Dim left As Integer = 0        'X座標
                    Dim top As Integer = 0
                    Dim width As Integer = 0       'X座標
                    Dim height As Integer = 0
                    top = Y * mTimeHeight
                    height = mTimeHeight - 1
                    With para1
                        If fc.d日付関係.和暦YMD(.記録日時, False) <> fc.d日付関係.和暦YMD(対象日, False) Then
                        Else
                            calc時間To座標Left_Width(False, .記録日時, ._記録終了時間, left, width)
                            ' A record with both urine and stool amounts is split into two halves:
                            ' with height 16 the urine half spans top to top + 8 and the stool
                            ' half top + 8 to top + 16.
                            If para1.排尿量 <> "" And para1.排便量 <> "" Then
                                para_body.表面色 = m排尿Color
                                para_body.暗影色 = Color.Gray
                                fc.gグラフィック関係.draw3Dボタン(g, left, top, left + width - 1, top + CInt(height / 2), para_body)
                                top += CInt(height / 2)
                                para_body.表面色 = m排便Color
                                para_body.暗影色 = Color.Gray
                                para_body.明影色 = Color.White
                                fc.gグラフィック関係.draw3Dボタン(g, left, top, left + width - 1, top + CInt(height / 2), para_body)
                            Else
                                ' A record with only one amount is drawn as a single full-height
                                ' bar in its own _色.
                                para_body.表面色 = para1._色
                                para_body.暗影色 = Color.Gray
                                para_body.明影色 = Color.White
                                fc.gグラフィック関係.draw3Dボタン(g, left, top, left + width - 1, top + height, para_body)
                            End If
                        End If
                    End With
                Next
            End If
        Next Y
        フォント1.Dispose()
    End Sub

    ''' <summary>
    ''' Turns a record's start into a bar X and width. left is the minutes from the view start to
    ''' kaisiBi, clamped at 0, times pixels per minute: 09:30 with start hour 0 gives 570 × 0.4667 ≈
    ''' 266. The last assignment overrides the width from syuryoBi and isKikan, so every bar is
    ''' CInt(15 × 0.4667) = 7 pixels wide.
    ''' </summary>
    Private Sub calc時間To座標Left_Width(ByVal isKikan As Boolean, ByVal kaisiBi As Date, ByVal syuryoBi As Date, ByRef left As Integer, ByRef width As Integer)
        Dim 単位数 As Long
        Dim 対象日Start時刻 As Date = CDate(fc.d日付関係.西暦YMD(対象日) & " " & Me.mビュー_開始時間 & ":0:0")        'ビューの開始時間
        Dim 差分時間 As Long
        Dim tmp時刻 As Date

        tmp時刻 = kaisiBi           '介助開始日時の修正
        ' A record earlier than the view start, such as one on 対象日 before a start hour above 0, is
        ' pinned to the left edge instead of getting a negative X.
        If tmp時刻 < 対象日Start時刻 Then tmp時刻 = 対象日Start時刻
        'Left-----------
        単位数 = DateDiff(DateInterval.Minute, 対象日Start時刻, tmp時刻)         '何分違いか
        If isKikan Then
            単位数 = 0
        End If
        left = CInt(単位数 * m1分当りのドット数)
        'Width--------------------------------------------
        差分時間 = DateDiff(DateInterval.Minute, kaisiBi, syuryoBi)
        width = CInt(差分時間 * m1分当りのドット数)
        If isKikan Then
            width = Me.picスケジュール1.Width
        End If
        width = CInt(m1分当りのドット数 * 15)     '幅は15分で固定
    End Sub

#End Region

#Region " Pic時間軸 "

    Private Sub pic時間軸_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic時間軸.Paint
        Dim g As Graphics = e.Graphics
        ' The marker is a three-pixel vertical strip: a two-pixel light rectangle plus a darker
        ' line at x = 2.
        fc.gグラフィック関係.draw四角形(g, 0, 0, 1, Me.pic時間軸.Height, Color.FromArgb(136, 136, 255), 1)
        fc.gグラフィック関係.draw直線(g, 2, 0, 2, Me.pic時間軸.Height, Color.FromArgb(85, 85, 192), 1)
    End Sub

    Public Sub Set時間軸(ByVal i指定時刻 As Date)
        'ビューの開始時刻から24時間の範囲内にある場合のみ
        Dim 対象日Start時刻 As Date = CDate(fc.d日付関係.西暦YMD(対象日) & " " & Me.mビュー_開始時間 & ":0:0")        'ビューの開始時間
        ' For a start hour h above 0 the end is the next day at h − 1:59:59. The end is always
        ' one second short of 24 hours after the start.
        Dim 対象日終了時刻 As Date = 対象日Start時刻.AddDays(1).AddSeconds(-1)       '翌日の開始時間の直前

        ' Outside the view window the marker is hidden rather than clamped to an edge.
        If 対象日Start時刻 > i指定時刻 OrElse i指定時刻 > 対象日終了時刻 Then
            Me.pic時間軸.Visible = False
        Else
            With Me.pic時間軸
                ' With start hour 0, 12:00 gives 720 minutes, about 336 pixels at 0.4667, measured
                ' from the grid's left edge.
                Dim 単位数 As Long = DateDiff(DateInterval.Minute, 対象日Start時刻, i指定時刻)
                Dim left As Integer = CInt(単位数 * m1分当りのドット数)
                .Left = Me.picスケジュール1.Left + left
                .Visible = True
            End With
        End If
    End Sub

#End Region

#Region " スクロールバー "

    Private Sub VScrollBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScrollBar1.ValueChanged
        Me.picスケジュール1.Refresh()
        Me.pic氏名1.Refresh()
    End Sub

    Private Sub Myビュー_日常業務デイ_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel

    End Sub

    Private Sub Panel1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseWheel
        '一覧を無理くりスクロールする
        If e.X < 0 Then
            '一覧の左
            GoTo aaa
        ElseIf e.X > Me.Width Then
            '一覧の右
            GoTo aaa
        End If
        If e.Y < 0 Then
            '一覧の上
            GoTo aaa
        ElseIf e.Y > Me.Height Then
            '一覧の下
            GoTo aaa
        End If
        GoTo bbb
aaa:
        Me.Parent.Focus()
        Exit Sub
bbb:
        ' Each 120-unit notch scrolls one row, and wheeling up (positive Delta) moves toward the
        ' first resident; a Delta of 60 or less rounds to zero.
        Dim d As Integer = CInt(e.Delta * 1 / 120) * -1
		'------------------------------------------------------------
		Dim value As Integer = Me.VScrollBar1.Value + d
		If value < Me.VScrollBar1.Minimum Then
			value = Me.VScrollBar1.Minimum
		End If
		' Keeps the last page full: with 40 residents, Maximum 39 and LargeChange 27, the value
		' stops at 13.
		If value + Me.VScrollBar1.LargeChange > Me.VScrollBar1.Maximum + 1 Then
			value = Me.VScrollBar1.Maximum - Me.VScrollBar1.LargeChange + 1
		End If
		' Setting Value raises ValueChanged, which repaints both pictures.
		Me.VScrollBar1.Value = value
	End Sub

#End Region

#Region " Items "
    Private mItems As List(Of 排泄一覧_パラメータ)
    Public Property Items() As List(Of 排泄一覧_パラメータ)
        Get
            Return mItems
        End Get
		Set(ByVal Value As List(Of 排泄一覧_パラメータ))
            ' At design time, or when the value is Nothing, the list and the selection are left
            ' unchanged.
            If fc._Isデザインモード() Then Exit Property
			If Me.mItems Is Nothing Then Me.mItems = New List(Of 排泄一覧_パラメータ)
			If Value Is Nothing Then Exit Property
			' Both selections are cleared on every assignment, since they may not belong to the
			' new rows.
			Me.Click利用者 = ""
			Me.Clickスケジュール = Nothing

			' The scroll range is rebuilt only when the row count changes, so reloading the same
			' number of residents keeps the scroll position.
			If Value.Count <> Me.mItems.Count Then
				Me.mItems = New List(Of 排泄一覧_パラメータ)
				With Me.VScrollBar1
					.Value = 0
					.LargeChange = Me.m表示利用者数
					.Maximum = System.Math.Max(.Minimum, Value.Count - 1)
					' Scrolling is enabled only when Count exceeds m表示利用者数, i.e. 28 or more
					' residents. E.g. 40 residents gives Maximum 39.
					.Enabled = .LargeChange <= .Maximum
				End With
			End If


			Me.mItems = Value
		End Set
	End Property
#End Region

	''' <summary>
	''' One chart row per resident: FK_利用者 keys the name lookup and the selection, and 個別パラメータリスト
	''' holds the records drawn as bars and hit-tested by find.
	''' </summary>
	Public Class 排泄一覧_パラメータ
		Public FK_利用者 As String
		Public 氏名 As String
		Public 一覧データ As c一覧表示_データクラス
        Public 個別パラメータリスト As List(Of cV4_日常業務_排泄管理_利用者.c排泄_Data)
        Public 利用者単位集計データ As cV4_日常業務_排泄管理_利用者.排泄_利用者単位集計データ
	End Class
End Class
