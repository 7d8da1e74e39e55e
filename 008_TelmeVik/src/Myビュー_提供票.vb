Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms.Control
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Graphics
Imports System
Partial Public Class Myビュー_提供票

#Region "event"
    ''' <summary>
    ''' Raised from a heading double-click with the row's object for the side chosen by
    ''' _My提供票_ボタン表示, or a Clone完全 of the other side when the chosen side has an empty 更新キー; the
    ''' third argument says which side the object actually came from.
    ''' </summary>
    Public Event _MyClick(ByVal sender As Object, ByVal clickObj As c請求_基本, ByVal Isプランまたは実績 As en.プランまたは実績)
    Public Event _MyDelTeikyohyo(ByVal sender As Object, ByVal clickObj As c請求_基本)
    ''' <summary>
    ''' Raised before _MyDayClick with the row object already moved to the clicked day; a handler
    ''' that sets isCancel to True stops _MyDayClick and makes the day MouseUp handler put the
    ''' original start and end times back.
    ''' </summary>
    Public Event _MyDayClicking(ByVal sender As Object, ByVal clickObj As c請求_基本, ByVal action As en.提供票_日付ボタン, ByRef isCancel As Boolean)
    Public Event _MyDayClick(ByVal sender As Object, ByVal clickObj As c請求_基本, ByVal action As en.提供票_日付ボタン)
    ''' <summary>
    ''' Raised with a c表示用スケジュール_共通 whose only filled field is サービス開始日時 (the hovered day), or with
    ''' Nothing when the pointer leaves a day strip or is not over a button.
    ''' </summary>
    Public Event _MyFocus(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)
    Public Event _MyChanged(ByVal sender As Object)
    Public Event _MyWheel(ByVal e As System.Windows.Forms.MouseEventArgs)

#End Region

    ''' <summary>
    ''' Pixel width of one day column; day d starts at x = (d - 1) * 21, so day 10 starts at 189,
    ''' and 31 days fill exactly the 651-pixel strip width set in Load.
    ''' </summary>
    Public _MyDayWidth As Integer = 21
    ''' <summary>
    ''' Height of one band in the day, units and count columns; 実績 figures and buttons are placed
    ''' this far (plus one pixel for the boundary) below the 予定 ones.
    ''' </summary>
    Public _MyTimeHeight As Integer = 18
    ''' <summary>
    ''' Month being shown: every DateSerial call takes its year and month from it, the day strip
    ''' draws as many days as this month has, and pic日付7 prints its month in the corner.
    ''' </summary>
    Public _My当月 As Date = Nothing

    Private m利用提供票_予定と実績マージ済み_リスト As New List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)
    ''' <summary>
    ''' Assigning a new list also clears _Myエラー月表示, so the red month label has to be requested after
    ''' the list is set; the setter itself does not repaint anything.
    ''' </summary>
    Public Property 利用提供票_予定と実績マージ済み_リスト() As List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)
        Get
            Return m利用提供票_予定と実績マージ済み_リスト
        End Get
        Set(ByVal Value As List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行))
            m利用提供票_予定と実績マージ済み_リスト = Value
            _Myエラー月表示 = False
        End Set
    End Property

    ''' <summary>
    ''' When True, the month label on pic日付7 is drawn in half-transparent red instead of faint
    ''' black.
    ''' </summary>
    Public _Myエラー月表示 As Boolean

    ''' <summary>
    ''' Inclusive day range (1 to 31) whose cells get the medical-visit background in disp日付_背景,
    ''' applied only while mWelnolio_PropIni.IsDebug_訪問看護_医療保険 is on; left at 0 and 0 no day
    ''' qualifies, while 5 and 9 shade days 5 through 9 in both bands.
    ''' </summary>
    Public _My医療訪問看護_背景色変更_開始日付1 As Integer
    Public _My医療訪問看護_背景色変更_終了日付1 As Integer

    ''' <summary>
    ''' Second inclusive day range under the same rule, so two separate periods of the month can be
    ''' shaded.
    ''' </summary>
    Public _My医療訪問看護_背景色変更_開始日付2 As Integer
    Public _My医療訪問看護_背景色変更_終了日付2 As Integer

    ''' <summary>
    ''' Selects the primary side: 予定 puts the clickable buttons in the top band and edits the 予定
    ''' object, 実績 puts them in the bottom band and edits the 実績 object; heading double-click, day
    ''' clicks and the delete menu all follow this setting.
    ''' </summary>
    Public _My提供票_ボタン表示 As en.提供票_ボタン表示 = en.提供票_ボタン表示.予定

    ''' <summary>
    ''' Clickable day-button rectangles indexed by screen slot and day number 1 to 31 (column 0 is
    ''' left unused so the day needs no offset); a Width of -1 marks a day with no button, which the
    ''' MouseMove hit test skips.
    ''' </summary>
    Private mボタン座標(,) As Rectangle
    ''' <summary>
    ''' Slot and day of the button under the pointer; a day of 0 means no button is focused, and the
    ''' day MouseUp handler ignores clicks while it is 0.
    ''' </summary>
    Private mPicNameNo_フォーカス As Integer
    Private mDay_フォーカスボタン As Integer

    ''' <summary>
    ''' When True the count column shows 公費含む回数(8) instead of 公費含む回数(0); changing it does not
    ''' trigger a repaint.
    ''' </summary>
    Public Property Is実回数の表示() As Boolean
        Get
            Return mIs実回数の表示
        End Get
        Set(ByVal value As Boolean)
            mIs実回数の表示 = value
        End Set
    End Property
    Private mIs実回数の表示 As Boolean

    Private mTopOfIndex As Integer = 0
    ''' <summary>
    ''' Reads and sets the first visible list index through the scroll bar itself; negative values
    ''' and values at or above Maximum are ignored, and an accepted value fires
    ''' scrl提供票_ValueChanged, which repaints every row.
    ''' </summary>
    Public Property _MyTopOfIndex() As Integer
        Get
            Return scrl提供票.Value
        End Get
        Set(ByVal value As Integer)
            If value < 0 Then Return
            If value >= scrl提供票.Maximum Then Return
            scrl提供票.Value = value
        End Set
    End Property

    ''' <summary>
    ''' Per-slot controls in screen order; index i in all four arrays is the same row on screen,
    ''' filled in Load.
    ''' </summary>
    Private ctls見出し() As PictureBox
    Private ctls単位数() As PictureBox
    Private ctls日付() As PictureBox
    Private ctls回数() As PictureBox

    ''' <summary>
    ''' Face, light-edge and dark-edge colours of the raised 3D boxes drawn behind heading and units
    ''' cells.
    ''' </summary>
    Private m表面色 As Color = Color.FromArgb(&HEA, &HEE, &HF0)
    Private m明影色 As Color = Color.FromArgb(&HF4, &HF8, &HFB)
    Private m暗影色 As Color = Color.FromArgb(&HCB, &HCB, &HCB)
    Private mサービス名称_文字色 As Color = Color.Black
    Private m事業所_文字色 As Color = Color.FromArgb(&H0, &H80, &H0)
    Private mオプション行_文字色 As Color = Color.Gray
    ''' <summary>
    ''' Heading face colour used while the pointer is over that heading, as recorded by notifyFocus.
    ''' </summary>
    Private mフォーカス色 As Color = Color.FromArgb(&HF0, &HF8, &HFF)
    Private m選択色 As Color = Color.FromArgb(&HE6, &HF3, &HFF)
    ''' <summary>
    ''' Dark and light ends of the gradient used for the day-strip and count bands.
    ''' </summary>
    Private mグラデーション_明るい色 As Color = Color.FromArgb(&HF6, &HF8, &HFB)
    Private mグラデーション_暗い色 As Color = Color.FromArgb(&HE9, &HED, &HF1)
    Private m予定と実績_境界色 As Color = Color.FromArgb(&HCB, &HCB, &HCB)

    ''' <summary>
    ''' Number of visible slots; reset from the control array length in Load and used as the scroll
    ''' bar's LargeChange and as the row count above which scrolling is enabled.
    ''' </summary>
    Private m行数 As Integer = 7
    ''' <summary>
    ''' Height of the top (予定) band in the count and day columns; the band boundary line is drawn at
    ''' this y.
    ''' </summary>
    Private m予定と実績_高さ As Integer = 18

    ''' <summary>
    ''' Wires the designer PictureBoxes into the slot arrays and lays them out; every Paint and
    ''' mouse handler indexes these arrays and mボタン座標, so this has to run before any of them.
    ''' </summary>
    Private Sub Myビュー_提供票_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' These locals share names with the fields; the Me. prefix below is what reaches the
        ' fields, while the bare names mean these local arrays.
        Dim ctls見出し() As PictureBox = {pic見出し1, pic見出し2, pic見出し3, pic見出し4, pic見出し5, pic見出し6, pic見出し7}
        Dim ctls単位数() As PictureBox = {pic単位数1, pic単位数2, pic単位数3, pic単位数4, pic単位数5, pic単位数6, pic単位数7}
        Dim ctls日付() As PictureBox = {pic日付1, pic日付2, pic日付3, pic日付4, pic日付5, pic日付6, pic日付7}
        Dim ctls回数() As PictureBox = {pic回数1, pic回数2, pic回数3, pic回数4, pic回数5, pic回数6, pic回数7}

        'ドラッグアンドドロップ用
        c表示用スケジュール_共通.IsInDrag = en.Mouseドラッグ状態.DragNone

        m行数 = ctls見出し.Length

        ReDim Me.ctls見出し(ctls見出し.Length - 1)
        ReDim Me.ctls単位数(ctls単位数.Length - 1)
        ReDim Me.ctls日付(ctls日付.Length - 1)
        ReDim Me.ctls回数(ctls回数.Length - 1)

        ' Second dimension 0 to 31 gives one entry per possible day number, so mボタン座標(slot, day)
        ' is indexed by the day directly.
        ReDim Me.mボタン座標(m行数 - 1, 31)

        With Me
            .Width = 1
            .Height = 1

            'スクロールバー
            With .scrl提供票
                .Minimum = 0
                .Maximum = 0
                .Value = 0
                .SmallChange = 1
                .Enabled = False
            End With

            ' Column layout per row: heading at x 0 (167 wide), units at 167 (65 wide), day strip
            ' at 232 (651 = 31 days x 21), count at 884 after a one-pixel gap; rows are 38 pixels
            ' apart, so the seventh slot starts at y 228.
            Dim top As Integer = 0
            Dim hight As Integer = 38
            Dim time見出しWidth As Integer = 167
            Dim time単位数Width As Integer = 65
            Dim time日付Width As Integer = 651
            Dim time回数Width As Integer = 30

            For i As Integer = 0 To Me.ctls見出し.Length - 1
                Me.ctls見出し(i) = ctls見出し(i)
                Me.ctls単位数(i) = ctls単位数(i)
                Me.ctls日付(i) = ctls日付(i)
                Me.ctls回数(i) = ctls回数(i)

                With Me.ctls見出し(i)
                    .Top = top
                    .Width = time見出しWidth
                    .Left = 0
                    .Height = hight
                End With

                With Me.ctls単位数(i)
                    .Top = top
                    .Width = time単位数Width
                    .Left = Me.ctls見出し(i).Left + Me.ctls見出し(i).Width + 0
                End With

                With Me.ctls日付(i)
                    .Top = top
                    .Width = time日付Width
                    .Left = 0 + Me.ctls単位数(i).Left + Me.ctls単位数(i).Width + 0
                End With

                With Me.ctls回数(i)
                    .Top = top
                    .Width = time回数Width
                    ' The extra 1 leaves a one-pixel gap between the day strip and the count
                    ' column.
                    .Left = 1 + Me.ctls日付(i).Left + Me.ctls日付(i).Width + 0
                End With

                top += hight + 0
            Next i

        End With
    End Sub

    Private mFocus見出し As PictureBox
    Private mFocus単位数 As PictureBox
    Private mFocus日付 As PictureBox
    Private mFocus回数 As PictureBox

    ''' <summary>
    ''' Remembers the hovered heading and the units, day and count boxes of the same slot, or
    ''' forgets all four on leave, then repaints them so the heading can switch to or from mフォーカス色.
    ''' The slot comes from the control name alone, without the scroll offset, because the boxes
    ''' belong to screen positions, not list rows.
    ''' </summary>
    Private Sub notifyFocus(ByVal wPic見出し As PictureBox, ByVal isFocus As Boolean)
        If isFocus Then
            mFocus見出し = wPic見出し
        Else
            mFocus見出し = Nothing
            mFocus単位数 = Nothing
            mFocus日付 = Nothing
            mFocus回数 = Nothing
        End If

        ' For pic見出し3 this gives slot 2; a result outside the slot range returns after the focus
        ' fields have already been updated but before any repaint.
        Dim no As Integer = fc.ToInt(VB.Mid(wPic見出し.Name, VB.Len(wPic見出し.Name)), False) - 1
        If no < 0 Then Return
        If no >= ctls見出し.Length Then Return

        wPic見出し.Refresh()

        If isFocus Then
            mFocus単位数 = ctls単位数(no)
            mFocus日付 = ctls日付(no)
            mFocus回数 = ctls回数(no)
        End If
        ctls単位数(no).Refresh()
        ctls日付(no).Refresh()
        ctls回数(no).Refresh()
    End Sub

    ''' <summary>
    ''' Selects the pressed row unless it is an option row or a 訪問看護 terminal-care body row,
    ''' repaints every slot so the blue selection frame moves, and on a right click opens the
    ''' context menu only when a row was selected. Any other button sets mMouseDownFlag, which the
    ''' double-click handler requires.
    ''' </summary>
    Private Sub pic見出し1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic見出し1.MouseDown, pic見出し2.MouseDown, pic見出し3.MouseDown, pic見出し4.MouseDown, pic見出し5.MouseDown, pic見出し6.MouseDown, pic見出し7.MouseDown
        Dim pic As PictureBox = CType(sender, PictureBox)
        ' Selection is cleared first, so pressing an empty slot or an excluded row leaves nothing
        ' selected and keeps the context menu closed.
        Me.mSelected行 = -1
        Dim no As Integer = scrl提供票.Value + fc.ToInt(VB.Mid(pic.Name, VB.Len(pic.Name)), False) - 1

        If 0 <= no AndAlso no < 利用提供票_予定と実績マージ済み_リスト.Count Then
            If 利用提供票_予定と実績マージ済み_リスト(no).Isオプション行 Then Return
            If 利用提供票_予定と実績マージ済み_リスト(no).予定_提供票.Is訪問看護_ターミナルケア本体行 Then Return

            Me.mSelected行 = no

            For i As Integer = 0 To ctls見出し.Length - 1
                ctls見出し(i).Refresh()
                ctls単位数(i).Refresh()
                ctls日付(i).Refresh()
                ctls回数(i).Refresh()
            Next i
        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then
            If 0 <= mSelected行 Then
                Me.ContextMenuStrip1.Show(pic, e.X, e.Y)
            End If
            Return
        End If
        mMouseDownFlag = True

    End Sub

    ''' <summary>
    ''' Hides the Shift tooltip, drops the hover colour and clears mMouseDownFlag, so a double-click
    ''' is honoured only after a fresh press on a heading.
    ''' </summary>
    Private Sub pic見出し1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic見出し1.MouseLeave, pic見出し7.MouseLeave, pic見出し6.MouseLeave, pic見出し5.MouseLeave, pic見出し4.MouseLeave, pic見出し3.MouseLeave, pic見出し2.MouseLeave
        Dim PicTarget As PictureBox = CType(sender, PictureBox)
        Me.ToolTip1.Hide(PicTarget)

        notifyFocus(PicTarget, False)

        mMouseDownFlag = False

    End Sub

    ''' <summary>
    ''' Marks the heading as hovered and, while Shift is held, shows for 30 seconds a tooltip built
    ''' by c表示用スケジュール_共通.Makeツールチップ情報 from the row's business, times, codes and kind; slots past the
    ''' list end hide it.
    ''' </summary>
    Private Sub pic見出し1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic見出し1.MouseMove, pic見出し2.MouseMove, pic見出し3.MouseMove, pic見出し4.MouseMove, pic見出し5.MouseMove, pic見出し6.MouseMove, pic見出し7.MouseMove
        Dim PicTarget As PictureBox = CType(sender, PictureBox)

        notifyFocus(PicTarget, True)

        Dim no As Integer = scrl提供票.Value + fc.ToInt(VB.Mid(PicTarget.Name, VB.Len(PicTarget.Name)), False) - 1
        If 0 <= no AndAlso no < 利用提供票_予定と実績マージ済み_リスト.Count Then

            Dim wサービス As c請求_基本
            ' The 予定 object is described unless its FK_事業所 is empty, in which case the 実績 object
            ' is used instead.
            wサービス = 利用提供票_予定と実績マージ済み_リスト(no).予定_提供票
            If "" = wサービス.FK_事業所 Then
                wサービス = 利用提供票_予定と実績マージ済み_リスト(no).実績_提供票
            End If

            '表示用スケジュールオブジェクト
            Dim clickObj As New c表示用スケジュール_共通
            With clickObj
                .FK_サービス事業所 = wサービス.FK_事業所
                .サービス開始日時 = wサービス.サービス開始_日時
                .サービス終了日時 = wサービス.サービス終了_日時
                .日割_開始日付 = wサービス.日割_サービス開始日付
                .日割_終了日付 = wサービス.日割_サービス終了日付
                .対象_サービス種類 = wサービス.サービス種類
                .Is通院乗降 = wサービス.Is通院乗降

                Dim mCashjigyosyo As cCashJigyosyo
                ' Business name and phone come from mCashManager's cache keyed by FK_サービス事業所, with
                ' the name chosen per service type through GetKobetuMeisyo.
                mCashjigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(.FK_サービス事業所)
                .サービス種類別_サービス事業所名 = mCashjigyosyo.GetKobetuMeisyo(fc.ToInt(.対象_サービス種類, False))
                .サービス事業所_Tel = mCashjigyosyo.TEL

                .サービスコード名称 = wサービス.サービス名称
                .サービスコード = wサービス.サービスコード

                ' The first matching flag sets 小規模多機能_サービス種別; 7X initial-add and reduction rows
                ' are also marked as period schedules.
                If wサービス.Is小規模多機能_提供票ビュー用_サービス種別_通い Then
                    .小規模多機能_サービス種別 = en.小規模多機能サービス種別.通所
                ElseIf wサービス.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 Then
                    .小規模多機能_サービス種別 = en.小規模多機能サービス種別.訪問
                ElseIf wサービス.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 Then
                    .小規模多機能_サービス種別 = en.小規模多機能サービス種別.複合型サービス_訪問看護
                ElseIf wサービス.Is小規模多機能_提供票ビュー用_サービス種別_宿泊 Then
                    .小規模多機能_サービス種別 = en.小規模多機能サービス種別.宿泊
                ElseIf wサービス.Is地域密着型_7X_初期加算行 OrElse wサービス.Is地域密着型_7X_減算独立行 Then
                    .Is小規模多機能_期間あり_スケジュール = True
                    If wサービス.Is地域密着型_7X_初期加算行 Then
                        .小規模多機能_サービス種別 = en.小規模多機能サービス種別.初期加算
                    ElseIf wサービス.Is地域密着型_7X_減算独立行 Then
                        .小規模多機能_サービス種別 = en.小規模多機能サービス種別.訪問看護特別指示減算
                    End If
                End If
            End With

            ' Shift is checked at the moment of movement, so the tooltip appears once the pointer
            ' moves with Shift held; option rows get no tooltip.
            If My.Computer.Keyboard.ShiftKeyDown Then
                If Not wサービス.Isオプション行 Then
                    Dim k As String = c表示用スケジュール_共通.Makeツールチップ情報(clickObj)
                    Me.ToolTip1.Show(k, PicTarget, e.X + 5, e.Y + 10, 30000)
                End If
            End If
        Else
            Me.ToolTip1.Hide(PicTarget)
        End If

    End Sub

    ''' <summary>
    ''' Clears mMouseDownFlag so it reflects only a press that is still in progress.
    ''' </summary>
    Private Sub pic見出し1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic見出し1.MouseUp, pic見出し2.MouseUp, pic見出し3.MouseUp, pic見出し4.MouseUp, pic見出し5.MouseUp, pic見出し6.MouseUp, pic見出し7.MouseUp
        Dim pic As PictureBox = CType(sender, PictureBox)
        Dim no As Integer = scrl提供票.Value + fc.ToInt(VB.Mid(pic.Name, VB.Len(pic.Name)), False) - 1

        mMouseDownFlag = False
    End Sub

    ''' <summary>
    ''' Raises _MyClick for the double-clicked row. Windows Forms delivers the second MouseDown
    ''' before MouseDoubleClick, so mMouseDownFlag is set for a left double-click but stays False
    ''' for a right one, whose MouseDown returns early; a right double-click therefore raises
    ''' nothing.
    ''' </summary>
    Private Sub pic見出し_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic見出し1.MouseDoubleClick, pic見出し7.MouseDoubleClick, pic見出し6.MouseDoubleClick, pic見出し5.MouseDoubleClick, pic見出し4.MouseDoubleClick, pic見出し3.MouseDoubleClick, pic見出し2.MouseDoubleClick
        mIs直前にDoubleClickEventあり = True

        Dim pic As PictureBox = CType(sender, PictureBox)
        Dim no As Integer = scrl提供票.Value + fc.ToInt(VB.Mid(pic.Name, VB.Len(pic.Name)), False) - 1

        If mMouseDownFlag = False Then Return
        If no < 0 Then Return
        If no >= 利用提供票_予定と実績マージ済み_リスト.Count Then Return

        ' In 実績 mode the 実績 object is sent; if its 更新キー is empty, a Clone完全 of the 予定 object
        ' carrying the 予定 key is sent instead and reported as プラン. 予定 mode mirrors this with the
        ' sides swapped.
        If Me._My提供票_ボタン表示 = en.提供票_ボタン表示.実績 Then

            Dim wPlanOrReal As en.プランまたは実績 = en.プランまたは実績.実績
            Dim wサービス As c請求_基本 = 利用提供票_予定と実績マージ済み_リスト(no).実績_提供票
            If "" = wサービス.更新キー Then
                wサービス = c請求_基本.Clone完全(利用提供票_予定と実績マージ済み_リスト(no).予定_提供票)
                wサービス.更新キー = 利用提供票_予定と実績マージ済み_リスト(no).予定_提供票.更新キー

                wPlanOrReal = en.プランまたは実績.プラン
            End If

            RaiseEvent _MyClick(pic, wサービス, wPlanOrReal)
        Else

            Dim wPlanOrReal As en.プランまたは実績 = en.プランまたは実績.プラン
            Dim wサービス As c請求_基本 = 利用提供票_予定と実績マージ済み_リスト(no).予定_提供票
            If "" = wサービス.更新キー Then
                wサービス = c請求_基本.Clone完全(利用提供票_予定と実績マージ済み_リスト(no).実績_提供票)
                wサービス.更新キー = 利用提供票_予定と実績マージ済み_リスト(no).実績_提供票.更新キー

                wPlanOrReal = en.プランまたは実績.実績
            End If

            RaiseEvent _MyClick(pic, wサービス, wPlanOrReal)
        End If

    End Sub

    ''' <summary>
    ''' Paints one heading: a raised box, then in design mode only the control name, otherwise the
    ''' row's display name, code text, times, a service-type colour swatch and the business name.
    ''' Each paint also updates the scroll bar range, so the range follows the list whenever
    ''' headings repaint.
    ''' </summary>
    Private Sub pic見出し_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic見出し1.Paint, pic見出し7.Paint, pic見出し6.Paint, pic見出し5.Paint, pic見出し4.Paint, pic見出し3.Paint, pic見出し2.Paint
        Dim g As Graphics = e.Graphics
        Dim pic As PictureBox = CType(sender, PictureBox)
        Dim no As Integer = scrl提供票.Value + fc.ToInt(VB.Mid(pic.Name, VB.Len(pic.Name)), False) - 1

        Dim v3D As New xData.g3D_Data
        With v3D
            .表面色 = m表面色
            .明影色 = m明影色
            .暗影色 = m暗影色
        End With
        fc.gグラフィック関係.draw3D矩形(g, 0, 0, pic.Width - 1, pic.Height - 1, v3D)
        fc.gグラフィック関係.draw直線(g, pic.Width - 1, 0, pic.Width - 1, pic.Height - 1, Color.FromArgb(&HA8, &HA8, &HA8), 1)

        If fc._Isデザインモード Then
            fc.gグラフィック関係.draw文字列(g, 3, 2, pic.Name, mサービス名称_文字色)
        Else
            'ここで文字列の決定
            If 0 <= no AndAlso no < 利用提供票_予定と実績マージ済み_リスト.Count Then
                Dim wサービス As c請求_基本

                ' Same side choice as in MouseMove: the 予定 object unless its FK_事業所 is empty.
                wサービス = 利用提供票_予定と実績マージ済み_リスト(no).予定_提供票
                If "" = wサービス.FK_事業所 Then
                    wサービス = 利用提供票_予定と実績マージ済み_リスト(no).実績_提供票
                End If

                Dim sTimeS As String = ""
                Dim sTimeE As String = ""
                Dim is医療訪問看護 As Boolean = False

                With wサービス
                    Dim サービス名称 As String = .サービス名称

                    If 0 < InStr(サービス名称, "生活") Then
                        サービス名称 = サービス名称
                    End If

                    ' With the 小規模多機能 licence, service types 73 and 75 get a short prefix by kind
                    ' and the long type word swapped for its short form; a 通い row of type 73 whose
                    ' name contains 小規模多機能 becomes (通) followed by the name with 小多機能 in its
                    ' place. 処遇改善 rows and names containing 加算 keep their name.
                    If fc.Is小規模多機能版_認証済み Then
                        Dim is小規模多機能関連 As Boolean = False
                        Dim str小規模多機能 As String = ""
                        Dim str多機能 As String = ""
                        If 73 = CInt(.サービス種類) Then
                            str小規模多機能 = "小規模多機能"
                            str多機能 = "小多機能"
                            is小規模多機能関連 = True
                        ElseIf 75 = CInt(.サービス種類) Then
                            str小規模多機能 = "予防小多機能型"
                            str多機能 = "予小多機能"
                            is小規模多機能関連 = True
                        End If

                        If c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(.intサービス種類, .サービスコード) OrElse ( _
                            0 < InStr(.サービス名称, "加算")) Then
                            '処遇改善は括弧書きにするために、ここでは何もしない

                        Else
                            If is小規模多機能関連 Then
                                If .Is小規模多機能_提供票ビュー用_サービス種別_通い Then
                                    サービス名称 = "(通)" & サービス名称.Replace(str小規模多機能, str多機能)

                                ElseIf .Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 Then
                                    サービス名称 = "(訪)" & サービス名称.Replace(str小規模多機能, str多機能)

                                ElseIf .Is小規模多機能_提供票ビュー用_サービス種別_宿泊 Then
                                    サービス名称 = "(宿)" & サービス名称.Replace(str小規模多機能, str多機能)
                                End If
                            End If
                        End If

                        ' Type 77 rows that are not 処遇改善, 加算 or 減算 lines get (通), (介), (看) or (宿)
                        ' by kind; a name of 12 or more characters first loses the word サービス to
                        ' make room.
                        If c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(.intサービス種類, .サービスコード) OrElse _
                            0 < InStr(.サービス名称, "加算") OrElse _
                            0 < InStr(.サービス名称, "減算") Then

                        Else
                            If .intサービス種類 = 77 Then
                                If 12 <= Len(サービス名称) Then サービス名称 = Replace(サービス名称, "サービス", "")
                                If .Is小規模多機能_提供票ビュー用_サービス種別_通い Then
                                    サービス名称 = "(通)" & サービス名称

                                ElseIf .Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 Then
                                    サービス名称 = "(介)" & サービス名称

                                ElseIf .Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 Then
                                    サービス名称 = "(看)" & サービス名称

                                ElseIf .Is小規模多機能_提供票ビュー用_サービス種別_宿泊 Then
                                    サービス名称 = "(宿)" & サービス名称
                                End If
                            End If
                        End If
                    End If

                    If mAdo_Welnolio.Is医療訪問看護_サービスコード(.サービスコード) Then
                        is医療訪問看護 = True
                    End If

                    ' For 保険外 rows the shown name comes from the cached 保険外 master looked up by
                    ' 保険外コード; a master entry with an empty 課金コード shows *削除済み*.
                    Dim r保険外 As cデータ_登録_保険外サービス
                    If en.サービス種類.保険外 = fc.ToInt(.サービス種類, False) Then
                        r保険外 = mCashManager.Get保険外サービス情報(wサービス.保険外コード)
                        サービス名称 = r保険外.課金名称
                        If "" = r保険外.課金コード Then サービス名称 = "*削除済み*"
                    End If
                    '機能説明線の色と文字色
                    Dim c文字色 As Color = mサービス名称_文字色
                    ' Option, 特地/中山間 and 処遇改善 rows repaint the box in a muted grey-blue and use
                    ' grey text; other rows take mフォーカス色 while hovered and get a blue frame when
                    ' they are the selected row.
                    If .Isオプション行 OrElse .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then
                        v3D.表面色 = Color.FromArgb(&HE6, &HE8, &HF0)
                        v3D.暗影色 = m暗影色
                        v3D.明影色 = Color.FromArgb(&HF0, &HF0, &HF0)

                        fc.gグラフィック関係.draw3D矩形(g, 0, 0, pic.Width - 1, pic.Height - 1, v3D)
                        fc.gグラフィック関係.draw直線(g, pic.Width - 1, 0, pic.Width - 1, pic.Height - 1, Color.FromArgb(&HA8, &HA8, &HA8), 1)

                        c文字色 = mオプション行_文字色

                    Else
                        If Me.mFocus見出し IsNot Nothing AndAlso Me.mFocus見出し.Equals(pic) Then
                            v3D.表面色 = Me.mフォーカス色
                        End If
                        fc.gグラフィック関係.draw3D矩形(g, 0, 0, pic.Width - 1, pic.Height - 1, v3D)
                        fc.gグラフィック関係.draw直線(g, pic.Width - 1, 0, pic.Width - 1, pic.Height - 1, Color.FromArgb(&HA8, &HA8, &HA8), 1)

                        'フォーカスはみ出し抑止
                        If mSelected行 = no Then
                            fc.gグラフィック関係.draw四角形(g, 0, 0, pic.Width - 1 - 1, pic.Height - 1 - 1, Color.Blue, 1)
                        End If
                    End If

                    ' Code text is the numeric type followed by the service code in brackets, or
                    ' just the code for 保険外 rows; it is blanked when 訪問介護_実サービス時間数 is set, because
                    ' the minutes are drawn near the same spot, and for medical 訪問看護 codes.
                    Dim sTemp As String = "(" & .intサービス種類 & .サービスコード & ")"
                    If .Is保険外サービス Then
                        sTemp = "(" & .サービスコード & ")"
                    End If
                    If 0 < .訪問介護_実サービス時間数 AndAlso Not (.Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行) Then
                        sTemp = ""
                    End If

                    If mAdo_Welnolio.Is医療訪問看護_サービスコード(wサービス.サービスコード) Then sTemp = ""

                    ' Debug layout for 福祉用具: name at the top, the product name below it through
                    ' Mid_半角文字数指定 with a limit of 20 in small grey type, and the code text further
                    ' right.
                    If PropIni.IsDebug_その他情報タブ表示 AndAlso .Is福祉用具 Then
                        fc.gグラフィック関係.draw文字列(g, 3, 2, サービス名称, c文字色)
                        fc.gグラフィック関係.draw文字列(g, 3, 14, fc.s文字関係.Mid_半角文字数指定(.福祉用具用_商品名, 20, True), mオプション行_文字色, "ＭＳ ゴシック", 8, False)

                        Dim y As Integer = 2 + 13
                        If .Isオプション行 Then y += 11
                        fc.gグラフィック関係.draw文字列(g, 116, y, sTemp, c文字色)
                    Else
                        ' The name wraps over two lines: the part Mid_半角文字数指定 keeps with a limit
                        ' of 18 at y 2, then the rest with a limit of 10, 16 for option rows or 18
                        ' for medical 訪問看護 rows, at y 15. Option rows also move the code text from
                        ' y 15 down to y 26.
                        Dim str名称 As String = fc.s文字関係.Mid_半角文字数指定(サービス名称, 18, False)
                        fc.gグラフィック関係.draw文字列(g, 50, 2, str名称, c文字色)

                        Dim x As Integer = 10
                        Dim y As Integer = 2 + 13
                        If .Isオプション行 Then
                            x = 16
                            y += 1 + 10
                        Else
                            If is医療訪問看護 Then
                                x = 18
                            End If
                        End If
                        ' The second line starts after str名称.Length characters, so it continues
                        ' exactly where the first line's text stopped.
                        fc.gグラフィック関係.draw文字列(g, 50, 15, fc.s文字関係.Mid_半角文字数指定(Mid(サービス名称, str名称.Length + 1), x, True), c文字色)

                        fc.gグラフィック関係.draw文字列(g, 116, y, sTemp, c文字色)
                    End If

                    ' Time text, swatch and business name are drawn for ordinary rows and for
                    ' 特地/処遇改善 rows; plain option rows skip them.
                    If Not (.Isオプション行) OrElse .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then

                        ' No times for 福祉用具, 特地 or 処遇改善 rows, nor for 市町村独自加算 and 医療訪問看護減算 rows; a
                        ' start at hour 0 with an end at hour 23, or a start at hour 0 equal to
                        ' the end, counts as having no time and shows none.
                        If .Is福祉用具 OrElse .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then

                        ElseIf Not .Is市町村独自加算行 AndAlso Not .Is医療訪問看護減算 Then
                            If 0 = Hour(.サービス開始_日時) AndAlso 23 = Hour(.サービス終了_日時) Then

                            ElseIf 0 = Hour(.サービス開始_日時) AndAlso .サービス開始_日時 = .サービス終了_日時 Then

                            Else

                                Dim blnタイムすら表示しない As Boolean = False

                                ' With the medical 訪問看護 debug flag on, 情報提供療養費 and ターミナルケア療養費
                                ' schedules show no time at all.
                                If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                                    If mAdo_Welnolio.Is医療_情報提供療養費スケジュール(.サービスコード) _
                                    OrElse mAdo_Welnolio.Is医療_ターミナルケア療養費スケジュール(.サービスコード) Then
                                        blnタイムすら表示しない = True
                                    End If
                                End If

                                If Not (blnタイムすら表示しない) Then
                                    ' Otherwise the start is written with a trailing hyphen on the
                                    ' first line and the end on the second, the end only when it
                                    ' is not a null date and lies after the start.
                                    sTimeS = String.Format("{0}-", fc.d日付関係.時間HM(.サービス開始_日時, False))
                                    If Not (mAdo.isNullDate(.サービス終了_日時)) Then
                                        If .サービス開始_日時 < .サービス終了_日時 Then
                                            sTimeE = String.Format("{0}", fc.d日付関係.時間HM(.サービス終了_日時, False))
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        fc.gグラフィック関係.draw文字列(g, 3, 2, sTimeS, mサービス名称_文字色)
                        fc.gグラフィック関係.draw文字列(g, 11, 14, sTimeE, mサービス名称_文字色)


                        ' Swatch colour comes from PropIni.SS_FaceColor by service type, using the
                        ' 通所系 variant for 保険外 rows that are 通所 schedules; licensed type 73 and 75
                        ' rows borrow the colour of 通所介護, 訪問介護 or 短期生活 according to their kind.
                        Dim vはサービス種類 As Integer = fc.ToInt(.サービス種類, False)

                        Dim is指定通所系サービス As Boolean = False
                        If .Is保険外サービス AndAlso .Is通所系スケジュール Then
                            is指定通所系サービス = True

                        End If

                        'サービス種類による
                        Dim c色 As Color = PropIni.SS_FaceColor(vはサービス種類, en.定義_透明度.不透明, is指定通所系サービス)

                        If fc.Is小規模多機能版_認証済み Then
                            If vはサービス種類 = 73 OrElse vはサービス種類 = 75 Then
                                If .Is小規模多機能_提供票ビュー用_サービス種別_通い Then
                                    c色 = PropIni.SS_FaceColor(en.サービス種類.通所介護, en.定義_透明度.不透明, False)

                                ElseIf .Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 Then
                                    c色 = PropIni.SS_FaceColor(en.サービス種類.訪問介護, en.定義_透明度.不透明, False)

                                ElseIf .Is小規模多機能_提供票ビュー用_サービス種別_宿泊 Then
                                    c色 = PropIni.SS_FaceColor(en.サービス種類.短期生活, en.定義_透明度.不透明, False)
                                End If
                            End If
                        End If


                        ' The swatch covers x 2 to 12, y 25 to 35, and the business name follows
                        ' at x 15 in small type.
                        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 2, 25, 12, 35, c色, c色, 1)
                        fc.gグラフィック関係.draw文字列(g, 15, 27, .提供票や別表用_サービス種類用_事業所名, m事業所_文字色, "ＭＳ ゴシック", 8, False)

                        ' Rows with 訪問介護_実サービス時間数 show the minutes in brackets, so 45 gives (45分).
                        If 0 < .訪問介護_実サービス時間数 AndAlso Not (.Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行) Then
                            Dim s時間 As String = String.Format("({0}分)", .訪問介護_実サービス時間数)
                            fc.gグラフィック関係.draw文字列(g, 115, 14, s時間, mサービス名称_文字色)
                        End If
                    End If
                End With
            End If

            ' Scroll range from the list: Maximum = count - 1 and LargeChange = 7, enabled only
            ' above 7 rows. With 12 rows Maximum is 11 and the user can reach values 0 to 5
            ' (Maximum - LargeChange + 1), so the last page shows the 6th to 12th rows. This sits
            ' in heading Paint, so it runs for every heading on each repaint, empty slots
            ' included, but not in design mode.
            Dim no_count As Integer = 利用提供票_予定と実績マージ済み_リスト.Count
            scrl提供票.Maximum = Math.Max(0, no_count - 1)
            scrl提供票.LargeChange = Me.m行数
            scrl提供票.SmallChange = 1
            scrl提供票.Enabled = (no_count > Me.m行数)

        End If

    End Sub

    ''' <summary>
    ''' Clearing mToolTipText makes the next MouseMove show the tooltip again even if its text is
    ''' unchanged.
    ''' </summary>
    Private Sub pic単位数1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic単位数7.MouseLeave, pic単位数6.MouseLeave, pic単位数5.MouseLeave, pic単位数4.MouseLeave, pic単位数3.MouseLeave, pic単位数2.MouseLeave, pic単位数1.MouseLeave
        Dim PicTarget As PictureBox = CType(sender, PictureBox)

        ToolTip1.Hide(PicTarget)
        mToolTipText = ""

    End Sub

    Private Sub pic単位数1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic単位数7.MouseMove, pic単位数6.MouseMove, pic単位数5.MouseMove, pic単位数4.MouseMove, pic単位数3.MouseMove, pic単位数2.MouseMove, pic単位数1.MouseMove
        Dim PicTarget As PictureBox = CType(sender, PictureBox)

        Dim no As Integer = scrl提供票.Value + fc.ToInt(VB.Mid(PicTarget.Name, VB.Len(PicTarget.Name)), False) - 1
        If 0 <= no AndAlso no < 利用提供票_予定と実績マージ済み_リスト.Count Then

            Dim vW As Integer
            Dim str単位数 As String
            Dim str単位数2 As String
            Dim vS As String

            ' Unit price is the first non-zero of 予定 割引後単位数, 実績 割引後単位数, 実績 サービス単位数 and 予定 サービス単位数;
            ' a 予定 discount price of 0 with a 実績 discount price of 396 gives 396 for both lines.
            With 利用提供票_予定と実績マージ済み_リスト(no).予定_提供票
                vW = .割引後単位数
                If vW = 0 Then
                    vW = 利用提供票_予定と実績マージ済み_リスト(no).実績_提供票.割引後単位数
                    If vW = 0 Then
                        vW = 利用提供票_予定と実績マージ済み_リスト(no).実績_提供票.サービス単位数
                        If vW = 0 Then
                            vW = .サービス単位数
                        End If
                    End If
                End If
                str単位数 = fc.s文字関係.To文字列_半角文字数桁固定(Format(vW, "##,##0"), 6, False)

                ' Count is 公費含む回数(0), forced to 1 for 福祉用具; the total is 公費含むサービス単位数_金額(0).
                vS = .公費含む回数(0)
                If .Is福祉用具 Then
                    vS = "1"
                End If

                vW = .公費含むサービス単位数_金額(0)
                ' For 福祉用具, 特地 and 処遇改善 rows the units above the 区分支給限度 limit are added back, and
                ' that total also replaces the unit price, so those lines read total = @total *
                ' count.
                If .Is福祉用具 OrElse .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then
                    vW += .区分支給限度基準を超える単位数
                    str単位数 = fc.s文字関係.To文字列_半角文字数桁固定(Format(vW, "##,##0"), 6, False)
                End If

                str単位数2 = fc.s文字関係.To文字列_半角文字数桁固定(Format(vW, "##,##0"), 6, False)
                If 0 = InStr(str単位数2, ",") Then str単位数2 = "  " & str単位数2

                Dim wTooltip As String = "予定：" & Trim(str単位数2) & "単位 = @" & Trim(str単位数) & " * " & Trim(vS) & "回(日)"
                Dim is医療訪問看護 As Boolean = False

                If mAdo_Welnolio.Is医療訪問看護_サービスコード(.サービスコード) Then
                    is医療訪問看護 = True
                End If

                ' The 実績 line applies the same rules to the 実績 object but keeps the unit-price
                ' text computed for 予定 unless the 実績 object is itself a 福祉用具, 特地 or 処遇改善 row.
                With 利用提供票_予定と実績マージ済み_リスト(no).実績_提供票
                    vS = .公費含む回数(0)
                    If .Is福祉用具 Then
                        vS = "1"
                    End If
                    vW = .公費含むサービス単位数_金額(0)

                    If .Is福祉用具 OrElse .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then
                        vW = vW + .区分支給限度基準を超える単位数
                        str単位数 = fc.s文字関係.To文字列_半角文字数桁固定(Format(vW, "##,##0"), 6, False)
                    End If

                    str単位数2 = fc.s文字関係.To文字列_半角文字数桁固定(Format(vW, "##,##0"), 6, False)
                    If 0 = InStr(str単位数2, ",") Then str単位数2 = "  " & str単位数2

                    wTooltip = wTooltip & vbCr & "実績：" & Trim(str単位数2) & "単位 = @" & Trim(str単位数) & " * " & Trim(vS) & "回(日)"
                    If mAdo_Welnolio.Is医療訪問看護_サービスコード(.サービスコード) Then
                        is医療訪問看護 = True
                    End If
                End With

                ' Medical 訪問看護 rows replace both lines with _医療_金額 and 公費含む回数(0); the two 加算２
                ' codes are shown with fixed amounts of 6000 or 2000 and a count of 2.
                If is医療訪問看護 Then
                    Dim vKin As Integer
                    Dim vKai As Integer

                    With 利用提供票_予定と実績マージ済み_リスト(no).予定_提供票
                        vKin = ._医療_金額
                        vKai = .公費含む回数(0)
                        If c月間スケジュール13_訪問看護.Code医療_退院時共同指導加算２ = .サービスコード Then
                            vKin = 6000
                            vKai = 2
                        ElseIf c月間スケジュール13_訪問看護.Code医療_特別管理指導加算２ = .サービスコード Then
                            vKin = 2000
                            vKai = 2

                        End If


                        wTooltip = "予定：" & "\" & Format(vKin, "#,##0") & " * " & vKai & "回(日)"
                    End With

                    With 利用提供票_予定と実績マージ済み_リスト(no).実績_提供票
                        vKin = ._医療_金額
                        vKai = .公費含む回数(0)

                        If c月間スケジュール13_訪問看護.Code医療_退院時共同指導加算２ = .サービスコード Then
                            vKin = 6000
                            vKai = 2
                        ElseIf c月間スケジュール13_訪問看護.Code医療_特別管理指導加算２ = .サービスコード Then
                            vKin = 2000
                            vKai = 2
                        End If


                        wTooltip = wTooltip & vbCr & "実績：" & "\" & Format(vKin, "#,##0") & " * " & vKai & "回(日)"
                    End With

                End If

                ' Show is called only when the text changes, so moving within one cell does not
                ' reopen the tooltip on every mouse move.
                If mToolTipText <> wTooltip Then
                    Me.ToolTip1.Show(wTooltip, PicTarget, e.X + 5, e.Y + 10, 10000)
                    mToolTipText = wTooltip
                End If
            End With
        Else
            ToolTip1.Hide(PicTarget)
            mToolTipText = ""
        End If

    End Sub

    ''' <summary>
    ''' Paints the 予定 total in the top band and the 実績 total in the bottom band, colouring the 実績
    ''' figure dark red when it exceeds the 予定 figure and dark blue when it is lower; 予 500 with 実
    ''' 600 puts 600 in red.
    ''' </summary>
    Private Sub pic単位数1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic単位数7.Paint, pic単位数6.Paint, pic単位数5.Paint, pic単位数4.Paint, pic単位数3.Paint, pic単位数2.Paint, pic単位数1.Paint
        Dim g As Graphics = e.Graphics
        Dim PicTarget As PictureBox = CType(sender, PictureBox)

        Dim no As Integer = scrl提供票.Value + fc.ToInt(VB.Mid(PicTarget.Name, VB.Len(PicTarget.Name)), False) - 1

        Dim v3D As New xData.g3D_Data
        With v3D
            .表面色 = m表面色
            .明影色 = m明影色
            .暗影色 = m暗影色
        End With
        fc.gグラフィック関係.draw3D矩形(g, 0, 0, pic単位数1.Width - 2, pic単位数1.Height - 1, v3D)
        fc.gグラフィック関係.draw直線(g, pic単位数1.Width - 1, 0, pic単位数1.Width - 1, pic単位数1.Height - 1, Color.FromArgb(&HA8, &HA8, &HA8), 1)

        If fc._Isデザインモード Then Return
        If 0 <= no AndAlso no < 利用提供票_予定と実績マージ済み_リスト.Count Then
            Dim w1 As Integer = 0
            Dim w2 As Integer = 0

            With 利用提供票_予定と実績マージ済み_リスト(no).予定_提供票

                Dim str単位数 As String
                Dim cFore色 As Color

                If Not .Isオプション行 Then
                    fc.gグラフィック関係.draw3D矩形(g, 0, 0, PicTarget.Width - 1, PicTarget.Height - 1, v3D)
                    fc.gグラフィック関係.draw直線(g, PicTarget.Width - 1, 0, PicTarget.Width - 1, PicTarget.Height - 1, Color.FromArgb(&HA8, &HA8, &HA8), 1)
                End If

                ' Total is 公費含むサービス単位数_金額(0), plus the over-limit units for 特地 and 処遇改善 rows (not
                ' for 福祉用具), or _医療_金額 times 公費含む回数(0) for medical 訪問看護 codes.
                w1 = .公費含むサービス単位数_金額(0)

                If Not .Is福祉用具 Then
                    If .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then w1 += .区分支給限度基準を超える単位数
                End If

                If mAdo_Welnolio.Is医療訪問看護_サービスコード(.サービスコード) Then
                    w1 = ._医療_金額 * .公費含む回数(0)
                End If
                ' The composite format right-aligns the number in six characters after the label,
                ' so 1234 is written as ' 1,234' after 予 and a space.
                str単位数 = String.Format("予 {0,6:##,##0}", w1)
                cFore色 = mサービス名称_文字色
                fc.gグラフィック関係.draw文字列(g, 4, 3, str単位数, cFore色)
            End With

            With 利用提供票_予定と実績マージ済み_リスト(no).実績_提供票

                Dim str単位数 As String
                Dim cFore色 As Color


                w2 = .公費含むサービス単位数_金額(0)

                If Not .Is福祉用具 Then
                    If .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then w2 += .区分支給限度基準を超える単位数
                End If

                If mAdo_Welnolio.Is医療訪問看護_サービスコード(.サービスコード) Then
                    w2 = ._医療_金額 * .公費含む回数(0)
                End If

                str単位数 = String.Format("実 {0,6:##,##0}", w2)
                cFore色 = mサービス名称_文字色
                If w2 > w1 Then
                    cFore色 = Color.FromArgb(&HC0, &H0, &H0)
                ElseIf w2 < w1 Then
                    cFore色 = Color.FromArgb(&H0, &H0, &HC0)
                End If

                ' The 実績 figure is drawn one band lower, _MyTimeHeight below the 予定 figure.
                fc.gグラフィック関係.draw文字列(g, 4, 3 + _MyTimeHeight, str単位数, cFore色)

            End With
        End If

    End Sub

    Private Sub pic回数1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic回数7.MouseLeave, pic回数6.MouseLeave, pic回数5.MouseLeave, pic回数4.MouseLeave, pic回数3.MouseLeave, pic回数2.MouseLeave, pic回数1.MouseLeave
        Dim PicTarget As PictureBox = CType(sender, PictureBox)

        ToolTip1.Hide(PicTarget)
        mToolTipText = ""

    End Sub

    ''' <summary>
    ''' Tooltip shows 公費含む回数(8) of the 予定 object while the pointer is in the top band (y below 19,
    ''' the 18-pixel band plus its boundary line) and of the 実績 object otherwise.
    ''' </summary>
    Private Sub pic回数1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic回数6.MouseMove, pic回数5.MouseMove, pic回数4.MouseMove, pic回数3.MouseMove, pic回数2.MouseMove, pic回数1.MouseMove, pic回数7.MouseMove
        'ここで文字列の決定
        Dim PicTarget As PictureBox = CType(sender, PictureBox)

        Dim no As Integer = scrl提供票.Value + fc.ToInt(VB.Mid(PicTarget.Name, VB.Len(PicTarget.Name)), False) - 1

        If 0 <= no AndAlso no < 利用提供票_予定と実績マージ済み_リスト.Count Then
            Dim s As String = "実回数("
            If e.Y < 19 Then
                s = s & 利用提供票_予定と実績マージ済み_リスト(no).予定_提供票.公費含む回数(8)
            Else
                s = s & 利用提供票_予定と実績マージ済み_リスト(no).実績_提供票.公費含む回数(8)
            End If
            s = s & ")"
            ' As in the units column, the tooltip is reshown only when its text changes.
            If mToolTipText <> s Then
                Me.ToolTip1.Show(s, PicTarget, e.X + 5, e.Y + 10, 30000)
                mToolTipText = s
            End If
        Else
            ToolTip1.Hide(PicTarget)
            mToolTipText = ""
        End If


    End Sub

    Private Sub pic回数1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic回数1.MouseUp
    End Sub

    ''' <summary>
    ''' Paints two gradient bands split at m予定と実績_高さ and writes the 予定 count on top and the 実績 count
    ''' below, the latter coloured by comparison with the 予定 count.
    ''' </summary>
    Private Sub pic回数1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic回数6.Paint, pic回数7.Paint, pic回数5.Paint, pic回数4.Paint, pic回数3.Paint, pic回数2.Paint, pic回数1.Paint
        Dim g As Graphics = e.Graphics
        Dim PicTarget As PictureBox = CType(sender, PictureBox)

        Dim no As Integer = scrl提供票.Value + fc.ToInt(VB.Mid(PicTarget.Name, VB.Len(PicTarget.Name)), False) - 1

        Dim v3D As New xData.g3D_Data
        v3D.Isグラデーション = True
        v3D.開始_暗影色 = Me.mグラデーション_暗い色
        v3D.終了_明影色 = Me.mグラデーション_明るい色

        fc.gグラフィック関係.draw3D矩形(g, 0, 0, Me.pic回数1.Width - 1, Me.m予定と実績_高さ, v3D)
        fc.gグラフィック関係.draw3D矩形(g, 0, Me.m予定と実績_高さ, Me.pic回数1.Width - 1, Me.m予定と実績_高さ + Me.m予定と実績_高さ + 1, v3D)
        fc.gグラフィック関係.draw直線(g, 0, Me.m予定と実績_高さ, Me.pic回数1.Width - 1, Me.m予定と実績_高さ, Me.m予定と実績_境界色, 1)


        If fc._Isデザインモード Then Return
        If 0 <= no AndAlso no < 利用提供票_予定と実績マージ済み_リスト.Count Then
            Dim str回数 As String
            Dim cFore色色 As Color
            Dim vI As Integer
            With 利用提供票_予定と実績マージ済み_リスト(no).予定_提供票
                vI = .公費含む回数(0)

                ' With Is実回数の表示 on, 公費含む回数(8) is shown, except that option rows of types 76 and 77
                ' keep 公費含む回数(0), or show 1 when they are 市町村独自加算 rows.
                If Is実回数の表示 Then
                    vI = .公費含む回数(8)

                    If 利用提供票_予定と実績マージ済み_リスト(no).予定_提供票.Isオプション行 _
                    AndAlso (76 = 利用提供票_予定と実績マージ済み_リスト(no).予定_提供票.intサービス種類 OrElse _
                             77 = 利用提供票_予定と実績マージ済み_リスト(no).予定_提供票.intサービス種類) Then

                        If 利用提供票_予定と実績マージ済み_リスト(no).予定_提供票.Is市町村独自加算行 Then
                            vI = 1
                        Else
                            vI = .公費含む回数(0)
                        End If
                    End If
                Else
                    Dim is医療訪問看護 As Boolean = False
                    If mAdo_Welnolio.Is医療訪問看護_サービスコード(利用提供票_予定と実績マージ済み_リスト(no).予定_提供票.サービスコード) Then
                        is医療訪問看護 = True
                    End If
                End If
                ' A 福祉用具 row with any positive count shows 1.
                If .Is福祉用具 AndAlso 0 < vI Then vI = 1


                ' Right-aligned in three characters, so 5 is drawn as two spaces and 5 and the
                ' digits line up from row to row.
                str回数 = String.Format("{0,3:##0}", vI)
                cFore色色 = mサービス名称_文字色
                fc.gグラフィック関係.draw文字列(g, 6, 3, str回数, cFore色色)
            End With

            With 利用提供票_予定と実績マージ済み_リスト(no).実績_提供票
                vI = .公費含む回数(0)
                If Is実回数の表示 Then
                    vI = .公費含む回数(8)

                    If 利用提供票_予定と実績マージ済み_リスト(no).実績_提供票.Isオプション行 _
                    AndAlso (76 = 利用提供票_予定と実績マージ済み_リスト(no).実績_提供票.intサービス種類 OrElse _
                             77 = 利用提供票_予定と実績マージ済み_リスト(no).実績_提供票.intサービス種類) Then

                        If 利用提供票_予定と実績マージ済み_リスト(no).実績_提供票.Is市町村独自加算行 Then
                            vI = 1
                        Else
                            vI = .公費含む回数(0)
                        End If
                    End If
                Else

                    Dim is医療訪問看護 As Boolean = False
                    If mAdo_Welnolio.Is医療訪問看護_サービスコード(利用提供票_予定と実績マージ済み_リスト(no).実績_提供票.サービスコード) Then
                        is医療訪問看護 = True
                    End If
                End If
                If .Is福祉用具 AndAlso 0 < vI Then vI = 1

                str回数 = String.Format("{0,3:##0}", vI)

                cFore色色 = mサービス名称_文字色
                ' The colour test compares with the 予定 object's 公費含む回数(0) whichever index supplied
                ' the shown number: higher is dark red, lower dark blue, equal stays black.
                If vI > 利用提供票_予定と実績マージ済み_リスト(no).予定_提供票.公費含む回数(0) Then
                    cFore色色 = Color.FromArgb(&HC0, &H0, &H0)
                ElseIf vI < 利用提供票_予定と実績マージ済み_リスト(no).予定_提供票.公費含む回数(0) Then
                    cFore色色 = Color.FromArgb(&H0, &H0, &HC0)
                End If
                fc.gグラフィック関係.draw文字列(g, 6, 3 + _MyTimeHeight, str回数, cFore色色)

            End With
        End If

    End Sub

    Private Sub pic日付1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic日付7.MouseDown, pic日付6.MouseDown, pic日付5.MouseDown, pic日付4.MouseDown, pic日付3.MouseDown, pic日付2.MouseDown, pic日付1.MouseDown

    End Sub

    ''' <summary>
    ''' Leaving the day strip clears the focused button, tells listeners nothing is focused and
    ''' repaints so the focus fill disappears.
    ''' </summary>
    Private Sub pic日付1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic日付6.MouseLeave, pic日付7.MouseLeave, pic日付5.MouseLeave, pic日付4.MouseLeave, pic日付3.MouseLeave, pic日付2.MouseLeave, pic日付1.MouseLeave
        RaiseEvent _MyFocus(sender, Nothing)

        Dim PicTarget As PictureBox = CType(sender, PictureBox)
        Dim d_no As Integer = fc.ToInt(VB.Mid(PicTarget.Name, VB.Len(PicTarget.Name)), False) - 1

        mPicNameNo_フォーカス = 0
        mDay_フォーカスボタン = 0

        PicTarget.Refresh()

    End Sub

    ''' <summary>
    ''' Hit-tests the pointer against the rectangles that the last Paint of this slot stored; edges
    ''' are inclusive, so the day-3 top-band button at x 45 with Width 16 answers for x 45 to 61,
    ''' still short of day 4 at 66.
    ''' </summary>
    Private Sub pic日付1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic日付4.MouseMove, pic日付3.MouseMove, pic日付7.MouseMove, pic日付6.MouseMove, pic日付1.MouseMove, pic日付5.MouseMove, pic日付2.MouseMove
        Dim PicTarget As PictureBox = CType(sender, PictureBox)

        Dim d_no As Integer = fc.ToInt(VB.Mid(PicTarget.Name, VB.Len(PicTarget.Name)), False) - 1
        Dim is番号 As Integer = scrl提供票.Value + d_no

        Dim i As Integer
        For i = 1 To 31
            ' Days with no button keep the Width -1 set by the Paint reset and are skipped.
            If mボタン座標(d_no, i).Width > 0 Then
                If mボタン座標(d_no, i).X <= e.X And e.X <= mボタン座標(d_no, i).X + mボタン座標(d_no, i).Width _
                    AndAlso mボタン座標(d_no, i).Y <= e.Y And e.Y <= mボタン座標(d_no, i).Y + mボタン座標(d_no, i).Height Then
                    Dim wサービス As New c表示用スケジュール_共通
                    ' Listeners receive only the date of the hovered day, built from _My当月's year
                    ' and month.
                    wサービス.サービス開始日時 = DateSerial(fc.d日付関係.西暦Y_Int(_My当月), fc.d日付関係.西暦M_Int(_My当月), i)
                    RaiseEvent _MyFocus(PicTarget, wサービス)

                    mPicNameNo_フォーカス = d_no
                    mDay_フォーカスボタン = i

                    PicTarget.Refresh()
                    ' Focus goes to base提供票 on each move so that its MouseWheel handler receives
                    ' wheel input while the pointer is over the grid.
                    Me.base提供票.Focus()
                    Return
                End If
            End If
        Next

        RaiseEvent _MyFocus(PicTarget, Nothing)
        mPicNameNo_フォーカス = 0
        mDay_フォーカスボタン = 0

        PicTarget.Refresh()
        Me.base提供票.Focus()

    End Sub

    ''' <summary>
    ''' Turns a click on the focused day into an action for the row's primary object: 新規, or
    ''' 吹き出し表示_新規 for the right button, upgraded to 削除 or 吹き出し表示_既存 when that day already has a
    ''' count. The object is moved to the clicked day, then _MyDayClicking may cancel before
    ''' _MyDayClick; a cancel restores the original times.
    ''' </summary>
    Private Sub pic日付1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic日付4.MouseUp, pic日付3.MouseUp, pic日付7.MouseUp, pic日付6.MouseUp, pic日付1.MouseUp, pic日付5.MouseUp, pic日付2.MouseUp

        Dim PicTarget As PictureBox = CType(sender, PictureBox)

        Dim d_no As Integer = fc.ToInt(VB.Mid(PicTarget.Name, VB.Len(PicTarget.Name)), False) - 1
        Dim is番号 As Integer = scrl提供票.Value + d_no

        ' A click counts only when MouseMove has put the pointer on a button; 0 means it was over
        ' empty space.
        If mDay_フォーカスボタン < 1 Then
            Debug.Print("Myビュー_提供票:pic日付1_MouseUp() mDay_フォーカスボタン 範囲外をクリック")
            Return
        End If

        If 0 <= is番号 And is番号 < 利用提供票_予定と実績マージ済み_リスト.Count Then

            Dim action As en.提供票_日付ボタン = en.提供票_日付ボタン.新規
            If e.Button = Windows.Forms.MouseButtons.Right Then action = en.提供票_日付ボタン.吹き出し表示_新規

            ' wサービス refers to the list's own object (c請求_基本 is a reference type, as the Is Nothing
            ' tests show), so rewriting its times below changes the list entry itself.
            Dim wサービス As c請求_基本 = 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票
            If Me._My提供票_ボタン表示 = en.提供票_ボタン表示.実績 Then
                wサービス = 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票
            End If

            ' Period schedules and terminal-care body rows do not react to day clicks.
            If wサービス.Is期間あり_スケジュール Then
                Return
            End If
            If wサービス.Is訪問看護_ターミナルケア本体行 Then
                Return
            End If


            Dim s開始 As Date
            Dim s終了 As Date

            ' Original times are kept so a cancelled click can put them back.
            s開始 = wサービス.サービス開始_日時
            s終了 = wサービス.サービス終了_日時

            If Me._My提供票_ボタン表示 = en.提供票_ボタン表示.予定 Then
                ' When the primary object has no 更新キー, the other side's object is used and the
                ' action stays 新規 or 吹き出し表示_新規; otherwise サービス日(8, day) above 0 means the day
                ' already has a count, and the action becomes a delete or an existing-balloon
                ' request.
                If "" = wサービス.更新キー Then
                    wサービス = 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票
                    s開始 = wサービス.サービス開始_日時
                    s終了 = wサービス.サービス終了_日時
                Else
                    If action = en.提供票_日付ボタン.新規 Then
                        If wサービス.日付リスト.サービス日(8, mDay_フォーカスボタン) > 0 Then
                            action = en.提供票_日付ボタン.削除
                        End If
                    End If
                    If action = en.提供票_日付ボタン.吹き出し表示_新規 Then
                        If wサービス.日付リスト.サービス日(8, mDay_フォーカスボタン) > 0 Then
                            action = en.提供票_日付ボタン.吹き出し表示_既存
                        End If
                    End If
                End If
            Else
                If "" = wサービス.更新キー Then
                    wサービス = 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票
                    s開始 = wサービス.サービス開始_日時
                    s終了 = wサービス.サービス終了_日時
                Else
                    If action = en.提供票_日付ボタン.新規 Then
                        If wサービス.日付リスト.サービス日(8, mDay_フォーカスボタン) > 0 Then
                            action = en.提供票_日付ボタン.削除
                        End If
                    End If
                    If action = en.提供票_日付ボタン.吹き出し表示_新規 Then
                        If wサービス.日付リスト.サービス日(8, mDay_フォーカスボタン) > 0 Then
                            action = en.提供票_日付ボタン.吹き出し表示_既存
                        End If
                    End If
                End If
            End If

            If Me._My提供票_ボタン表示 = en.提供票_ボタン表示.予定 Then

                ' Keeps the hour and minute but moves the date to the clicked day of _My当月; if the
                ' end then falls before the start, as with 22:00 to 01:00, the end is pushed one
                ' day forward.
                wサービス.サービス開始_日時 = CStr(DateSerial(fc.d日付関係.西暦Y_Int(_My当月), fc.d日付関係.西暦M_Int(_My当月), mDay_フォーカスボタン)) & " " & fc.d日付関係.時間HM(wサービス.サービス開始_日時, False)
                wサービス.サービス終了_日時 = CStr(DateSerial(fc.d日付関係.西暦Y_Int(_My当月), fc.d日付関係.西暦M_Int(_My当月), mDay_フォーカスボタン)) & " " & fc.d日付関係.時間HM(wサービス.サービス終了_日時, False)

                If wサービス.サービス終了_日時 < wサービス.サービス開始_日時 Then
                    wサービス.サービス終了_日時 = CStr(fc.d日付関係.翌日または前日(wサービス.サービス終了_日時, 1)) & " " & fc.d日付関係.時間HM(wサービス.サービス終了_日時, False)
                End If

                Dim isCancel As Boolean = False
                RaiseEvent _MyDayClicking(sender, wサービス, action, isCancel)
                If Not isCancel Then
                    RaiseEvent _MyDayClick(sender, wサービス, action)
                Else
                    wサービス.サービス開始_日時 = s開始
                    wサービス.サービス終了_日時 = s終了
                End If
            Else
                wサービス.サービス開始_日時 = CStr(DateSerial(fc.d日付関係.西暦Y_Int(_My当月), fc.d日付関係.西暦M_Int(_My当月), mDay_フォーカスボタン)) & " " & fc.d日付関係.時間HM(wサービス.サービス開始_日時, False)
                wサービス.サービス終了_日時 = CStr(DateSerial(fc.d日付関係.西暦Y_Int(_My当月), fc.d日付関係.西暦M_Int(_My当月), mDay_フォーカスボタン)) & " " & fc.d日付関係.時間HM(wサービス.サービス終了_日時, False)

                ' In 実績 mode the rewritten start must still lie in _My当月's year and month;
                ' otherwise the handler returns before raising either event.
                If fc.d日付関係.西暦Y_Int(_My当月) <> fc.d日付関係.西暦Y_Int(wサービス.サービス開始_日時) OrElse _
                    fc.d日付関係.西暦M_Int(_My当月) <> fc.d日付関係.西暦M_Int(wサービス.サービス開始_日時) Then
                    Return
                End If

                If wサービス.サービス終了_日時 < wサービス.サービス開始_日時 Then
                    wサービス.サービス終了_日時 = CStr(fc.d日付関係.翌日または前日(wサービス.サービス終了_日時, 1)) & " " & fc.d日付関係.時間HM(wサービス.サービス終了_日時, False)
                End If
                Dim isCancel As Boolean = False
                RaiseEvent _MyDayClicking(sender, wサービス, action, isCancel)
                If Not isCancel Then
                    RaiseEvent _MyDayClick(sender, wサービス, action)
                Else
                    wサービス.サービス開始_日時 = s開始
                    wサービス.サービス終了_日時 = s終了
                End If

            End If
            ' Calling the scroll handler directly repaints all four columns of every slot so the
            ' changed counts appear.
            Me.scrl提供票_ValueChanged(Nothing, Nothing)

        End If
    End Sub

    Private Sub pic日付1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic日付7.MouseWheel, pic日付6.MouseWheel, pic日付5.MouseWheel, pic日付4.MouseWheel, pic日付3.MouseWheel, pic日付2.MouseWheel, pic日付1.MouseWheel

    End Sub

    ''' <summary>
    ''' Paints one day strip: clears that slot's button rectangles, decides whether the row may have
    ''' buttons, draws the shaded day background (storing rectangles when allowed), then the day
    ''' counts, and on pic日付7 also the month label.
    ''' </summary>
    Private Sub pic日付1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic日付4.Paint, pic日付3.Paint, pic日付7.Paint, pic日付6.Paint, pic日付1.Paint, pic日付5.Paint, pic日付2.Paint

        Dim g As Graphics = e.Graphics
        Dim PicTarget As PictureBox = CType(sender, PictureBox)

        Dim d_no As Integer = fc.ToInt(VB.Mid(PicTarget.Name, VB.Len(PicTarget.Name)), False) - 1
        Dim is番号 As Integer = scrl提供票.Value + d_no

        Dim v3D As New xData.g3D_Data
        With v3D
            .表面色 = m表面色
            .明影色 = m明影色
            .暗影色 = m暗影色
        End With

        Dim i As Integer
        ' The reset comes first so a row that now gets no buttons leaves no clickable rectangles
        ' from what the slot showed before.
        For i = 1 To 31
            mボタン座標(d_no, i).X = -1
            mボタン座標(d_no, i).Y = -1
            mボタン座標(d_no, i).Width = -1
            mボタン座標(d_no, i).Height = -1
        Next

        Dim isターミナルケア本体行 As Boolean = False
        Dim is福祉用具行 As Boolean = False
        Dim is期間なのでグレー色 As Boolean = False

        ' i_Nouse holds the slot index while buttons are allowed and -1 when not; it is passed on
        ' as btnNo, and its sign also decides whether the counts are drawn grey.
        Dim i_Nouse As Integer = d_no

        If 0 <= is番号 And is番号 < 利用提供票_予定と実績マージ済み_リスト.Count Then
            If Me._My提供票_ボタン表示 = en.提供票_ボタン表示.予定 Then

                ' Buttons are withheld when either side is an option, 特地/中山間 or 処遇改善 row; the
                ' other side is checked only when it is not Nothing.
                If 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票.Isオプション行 OrElse 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票.Is特地加算行や中山間地域行 OrElse 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票.Is介護職員処遇改善加算行 OrElse _
                   (Not (利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票 Is Nothing) AndAlso (利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票.Isオプション行 OrElse 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票.Is特地加算行や中山間地域行 OrElse 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票.Is介護職員処遇改善加算行)) Then
                    i_Nouse = -1
                End If
                isターミナルケア本体行 = 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票.Is訪問看護_ターミナルケア本体行 OrElse (Not (利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票 Is Nothing) AndAlso 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票.Is訪問看護_ターミナルケア本体行)


                is福祉用具行 = 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票.Is福祉用具

                Dim is地域密着型_7X_初期加算行 As Boolean = 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票.Is地域密着型_7X_初期加算行
                If Not is地域密着型_7X_初期加算行 Then If Not (利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票 Is Nothing) Then is地域密着型_7X_初期加算行 = 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票.Is地域密着型_7X_初期加算行

                Dim is地域密着型_7X_減算独立行 As Boolean = 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票.Is地域密着型_7X_減算独立行
                If Not is地域密着型_7X_減算独立行 Then If Not (利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票 Is Nothing) Then is地域密着型_7X_減算独立行 = 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票.Is地域密着型_7X_減算独立行


                With 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票
                    ' Type 76 or 77 objects without a 親データ that are charged per month also get no
                    ' buttons.
                    If 76 = .intサービス種類 OrElse 77 = .intサービス種類 Then
                        If .親データ Is Nothing Then
                            If .算定単位 = en.スケジュール_算定単位.一月につき Then
                                i_Nouse = -1
                            End If
                        End If
                    End If
                End With

                ' Period schedules, and 7X initial-add or reduction rows on either side, count as
                ' period rows, which removes the buttons and greys the counts.
                is期間なのでグレー色 = 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票.Is期間あり_スケジュール OrElse (is地域密着型_7X_初期加算行) OrElse (is地域密着型_7X_減算独立行)

            Else

                ' 実績 mode runs the same tests with the 実績 object as the main one and the 予定 object
                ' as the other side.
                If 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票.Isオプション行 OrElse 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票.Is特地加算行や中山間地域行 OrElse 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票.Is介護職員処遇改善加算行 OrElse _
                   (Not (利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票 Is Nothing) AndAlso (利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票.Isオプション行 OrElse 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票.Is特地加算行や中山間地域行 OrElse 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票.Is介護職員処遇改善加算行)) Then
                    i_Nouse = -1
                End If
                isターミナルケア本体行 = 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票.Is訪問看護_ターミナルケア本体行 OrElse (Not (利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票 Is Nothing) AndAlso 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票.Is訪問看護_ターミナルケア本体行)

                is福祉用具行 = 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票.Is福祉用具

                Dim is地域密着型_7X_初期加算行 As Boolean = 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票.Is地域密着型_7X_初期加算行
                If Not is地域密着型_7X_初期加算行 Then If Not (利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票 Is Nothing) Then is地域密着型_7X_初期加算行 = 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票.Is地域密着型_7X_初期加算行

                Dim is地域密着型_7X_減算独立行 As Boolean = 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票.Is地域密着型_7X_減算独立行
                If Not is地域密着型_7X_減算独立行 Then If Not (利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票 Is Nothing) Then is地域密着型_7X_減算独立行 = 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票.Is地域密着型_7X_減算独立行

                With 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票
                    If 76 = .intサービス種類 OrElse 77 = .intサービス種類 Then
                        If .親データ Is Nothing Then
                            If .算定単位 = en.スケジュール_算定単位.一月につき Then
                                i_Nouse = -1
                            End If
                        End If
                    End If
                End With

                is期間なのでグレー色 = 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票.Is期間あり_スケジュール OrElse (is地域密着型_7X_初期加算行) OrElse (is地域密着型_7X_減算独立行)
            End If

            ' 福祉用具 rows, period rows and terminal-care body rows all lose their buttons.
            If is福祉用具行 Or is期間なのでグレー色 Then i_Nouse = -1

            If isターミナルケア本体行 Then i_Nouse = -1
        Else
            ' A slot past the end of the list gets the background with no buttons.
            i_Nouse = -1
        End If

        ' Drawn with pic日付1's size; Load gave all seven strips the same width.
        disp日付_背景(g, 0, 0, pic日付1.Width, pic日付1.Height, i_Nouse)

        If d_no >= 0 Then
            If 0 <= is番号 And is番号 < 利用提供票_予定と実績マージ済み_リスト.Count Then
                If Me._My提供票_ボタン表示 = en.提供票_ボタン表示.予定 Then
                    disp日付_ボタン表示(g, d_no, 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票, 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票, i_Nouse < 0)
                Else
                    disp日付_ボタン表示(g, d_no, 利用提供票_予定と実績マージ済み_リスト(is番号).実績_提供票, 利用提供票_予定と実績マージ済み_リスト(is番号).予定_提供票, i_Nouse < 0)
                End If
            End If
        End If

        ' The last slot carries the month label in its top-right corner: 月 in 30-point type at the
        ' right edge and the month number in 40-point bold to its left, both half-transparent;
        ' each Font is disposed right after drawing.
        If CType(sender, PictureBox).Equals(Me.pic日付7) Then


            Dim cFont月 As New Font("ＭＳ ゴシック", 30, FontStyle.Regular)
            Dim s文字 As String = "月"
            Dim sizeM As SizeF = fc.gグラフィック関係.calc文字列_高さと幅(g, s文字, cFont月)

            ' Alpha 0x40 keeps the label faint over the day cells; _Myエラー月表示 switches it to red at
            ' alpha 0x80.
            Dim c文字色 As Color = Color.FromArgb(&H40, &H0, &H0, &H0)
            If _Myエラー月表示 Then c文字色 = Color.FromArgb(&H80, &HFF, &H0, &H0)
            fc.gグラフィック関係.draw文字列(g, CInt(pic日付1.Width - sizeM.Width - 4), -1, s文字, c文字色, cFont月)
            cFont月.Dispose()

            cFont月 = New Font("Times New Roman", 40, FontStyle.Bold)
            s文字 = fc.ToInt(Format(_My当月, "M"), False)
            Dim size月 As SizeF = fc.gグラフィック関係.calc文字列_高さと幅(g, s文字, cFont月)
            fc.gグラフィック関係.draw文字列(g, CInt(pic日付1.Width - sizeM.Width - size月.Width - 4 - 4), -14, s文字, c文字色, cFont月)
            cFont月.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Shared by every instance: day of the month at which a vertical marker line is drawn in each
    ''' day strip; 0 draws none, and day 15 puts the line at x 1 + 14 * 21 = 295.
    ''' </summary>
    Private Shared m要介護度変更日 As Integer = 0
    Public Shared Property _My要介護度変更日() As Integer
        Get
            Return m要介護度変更日
        End Get
        Set(ByVal Value As Integer)
            m要介護度変更日 = Value
        End Set
    End Property
    Public Shared ReadOnly Property _My要介護度変更日_色() As Color
        Get
            Return Color.FromArgb(&HAC, &HBE, &HCC)
        End Get
    End Property

    ''' <summary>
    ''' Shared list of days, each drawn as a vertical line in every day strip in the same way as
    ''' _My要介護度変更日.
    ''' </summary>
    Public Shared Property _My日割開始日リスト() As New List(Of Integer)
    Public Shared ReadOnly Property _My日割開始日_色() As Color
        Get
            Return Color.FromArgb(&HBB, &HDF, &HE0)
        End Get
    End Property

    ''' <summary>
    ''' Draws the background of one day strip: a white left edge, the two gradient bands, per-day
    ''' shading for 日/土 and for 火/木 columns, optional medical-visit shading and, in the band of the
    ''' current mode, white 3D buttons whose rectangles are stored under btnNo.
    ''' </summary>
    Private Sub disp日付_背景(ByVal g As Graphics, ByVal left As Integer, ByVal top As Integer, _
                ByVal width As Integer, ByVal height As Integer, ByVal btnNo As Integer)

        fc.gグラフィック関係.draw直線(g, left, top, left, top + height - 1, Color.White, 1)
        left += 1

        fc.gグラフィック関係.draw四角形_グラデーション(g, left, top, left + width - 1, top + m予定と実績_高さ, mグラデーション_暗い色, mグラデーション_明るい色)
        fc.gグラフィック関係.draw四角形_グラデーション(g, left, top + m予定と実績_高さ, left + width - 1, top + m予定と実績_高さ + m予定と実績_高さ + 1, mグラデーション_暗い色, mグラデーション_明るい色)
        fc.gグラフィック関係.draw直線(g, left, m予定と実績_高さ, left + width - 1, m予定と実績_高さ, m予定と実績_境界色, 1)
        ' From here the bands are laid out from y = -1, so band 0 starts at -1 and band 1 at 17,
        ' putting the buttons at y 2 and 20.
        top = -1

        Dim p境界色 As Color = Me.m予定と実績_境界色
        Dim y境界 As Integer = 0
        Dim mLineランタイム_左リミット As Integer = 0

        Dim p月曜日_明影色 As Color = Color.FromArgb(&HF1, &HF3, &HF6)
        Dim p月曜日_暗影色 As Color = Color.FromArgb(&HE7, &HEA, &HEE)

        Dim p土曜日_明影色 As Color = Color.FromArgb(&HEC, &HEE, &HF0)
        Dim p土曜日_暗影色 As Color = Color.FromArgb(&HE2, &HE6, &HE9)

        '描画開始

        Dim wEnd日 As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.月末(Me._My当月))

        ' Only the days of _My当月 are drawn: in a 30-day month day 31 gets no shading and no
        ' button, and its rectangle keeps the Width -1 set by the caller.
        For i日 As Integer = 1 To wEnd日

            Dim s曜日 As String = fc.d日付関係.曜日_String(DateSerial(fc.d日付関係.西暦Y_Int(Me._My当月), fc.d日付関係.西暦M_Int(Me._My当月), i日))
            Dim c曜日色_明影色 As Color = Nothing
            Dim c曜日色_暗影色 As Color = Nothing

            Dim Is選択日必須 As Boolean = False
            ' Days whose 曜日_String starts with 日 or 土 share one shade pair and those starting with
            ' 火 or 木 another, so alternate columns are banded across the week.
            If "日" = VB.Mid(s曜日, 1, 1) Or "土" = VB.Mid(s曜日, 1, 1) Then
                c曜日色_明影色 = p土曜日_明影色
                c曜日色_暗影色 = p土曜日_暗影色
                Is選択日必須 = True
            ElseIf "火" = VB.Mid(s曜日, 1, 1) Or "木" = VB.Mid(s曜日, 1, 1) Then
                c曜日色_明影色 = p月曜日_明影色
                c曜日色_暗影色 = p月曜日_暗影色
                Is選択日必須 = True
            End If

            ' Day d's column starts at (d - 1) * _MyDayWidth; with 21 pixels, day 31 starts at
            ' 630.
            Dim i左 As Integer = (i日 - 1) * _MyDayWidth

            For iy境界 As Integer = 0 To 1
                y境界 = top + iy境界 * _MyTimeHeight
                If Is選択日必須 Then
                    fc.gグラフィック関係.draw四角形_グラデーション(g, i左, y境界, i左 + _MyDayWidth - 0, y境界 + _MyTimeHeight + 1, c曜日色_暗影色, c曜日色_明影色)
                End If


                If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                    Dim i左2 As Integer = (i日 - 1) * _MyDayWidth
                    Dim i上2 As Integer = y境界 + 3
                    If Me._My医療訪問看護_背景色変更_開始日付1 <= i日 AndAlso i日 <= Me._My医療訪問看護_背景色変更_終了日付1 Then
                        fc.gグラフィック関係.draw四角形_塗りつぶし(g, i左2, i上2, i左2 + _MyDayWidth - 0, i上2 + _MyTimeHeight - 1 - 1, mAdo_Welnolio.Get医療訪問看護_ビュー背景色, mAdo_Welnolio.Get医療訪問看護_ビュー背景色, 1)
                    End If
                    If Me._My医療訪問看護_背景色変更_開始日付2 <= i日 AndAlso i日 <= Me._My医療訪問看護_背景色変更_終了日付2 Then
                        fc.gグラフィック関係.draw四角形_塗りつぶし(g, i左2, i上2, i左2 + _MyDayWidth - 0, i上2 + _MyTimeHeight - 1 - 1, mAdo_Welnolio.Get医療訪問看護_ビュー背景色, mAdo_Welnolio.Get医療訪問看護_ビュー背景色, 1)
                    End If
                End If


                ' Button box sits 3 pixels in from the column and band edge and measures 16 by 14
                ' pixels once inclusive edges are counted, which is why Width is stored as right1
                ' - left1 + 1.
                Dim left1 As Integer = i左 + 3
                Dim top1 As Integer = y境界 + 3
                Dim right1 As Integer = left1 + 15
                Dim bottom1 As Integer = top1 + 13
                ' Buttons go only in the top band for 予定 and only in the bottom band for 実績.
                If (iy境界 = 0 And Me._My提供票_ボタン表示 = en.提供票_ボタン表示.予定) Or _
                   (iy境界 = 1 And Me._My提供票_ボタン表示 = en.提供票_ボタン表示.実績) Then
                    Dim v3Dボタン As New xData.g3D_Data
                    With v3Dボタン
                        .表面色 = Color.White
                        .暗影色 = Color.White
                        .明影色 = Color.Gray
                    End With

                    ' A negative btnNo still draws the band shading but no button and stores no
                    ' rectangle.
                    If btnNo >= 0 Then

                        fc.gグラフィック関係.draw3D矩形(g, left1, top1, right1, bottom1, v3Dボタン)

                        Me.mボタン座標(btnNo, i日).X = left1
                        Me.mボタン座標(btnNo, i日).Y = top1
                        Me.mボタン座標(btnNo, i日).Width = right1 - left1 + 1
                        Me.mボタン座標(btnNo, i日).Height = bottom1 - top1 + 1

                    End If
                End If
            Next iy境界

        Next i日

        ' Marker lines start 20 pixels above the drawing origin and run the control's full height,
        ' so they cross both bands.
        If 0 < _My要介護度変更日 Then
            Dim cp As Integer = 1 + (_My要介護度変更日 - 1) * _MyDayWidth
            Dim cpTop = top - 20
            fc.gグラフィック関係.draw直線(g, cp, cpTop, cp, cpTop + Me.Height, _My要介護度変更日_色(), 1)
        End If

        If 0 < _My日割開始日リスト.Count Then
            For Each Item As Integer In _My日割開始日リスト
                Dim cp As Integer = 1 + (Item - 1) * _MyDayWidth
                Dim cpTop = top - 20
                fc.gグラフィック関係.draw直線(g, cp, cpTop, cp, cpTop + Me.Height, _My日割開始日_色(), 1)
            Next
        End If

        '境界
        For iy境界 As Integer = 0 To 0
            ' Horizontal band boundary at y = -1 + 18 + 1 = 18, the same height as the line drawn
            ' at m予定と実績_高さ above.
            y境界 = top + iy境界 * _MyTimeHeight + _MyTimeHeight + 1
            fc.gグラフィック関係.draw直線(g, left, y境界, width, y境界, p境界色, 1)
        Next iy境界

    End Sub

    ''' <summary>
    ''' Writes the day counts: the primary object (btnDataList) in the band of the current mode and
    ''' the other side's object (panelDataList) in grey in the other band; a day whose two counts
    ''' differ gets its button filled with a tab colour, and the focused day is filled light grey.
    ''' </summary>
    Private Sub disp日付_ボタン表示(ByVal g As Graphics, ByVal btnNo As Integer, ByRef btnDataList As c請求_基本, ByRef panelDataList As c請求_基本, _
                              ByVal is期間なのでグレー色 As Boolean)
        If btnNo < 0 Then Return

        ' Monthly, 特地 and 処遇改善 rows have no per-day counts to show.
        If btnDataList.算定単位 = en.スケジュール_算定単位.一月につき OrElse btnDataList.Is特地加算行や中山間地域行 OrElse btnDataList.Is介護職員処遇改善加算行 Then Return

        Dim y開始 As Integer = 0
        Dim Sno_保険 As Integer
        Dim i As Integer
        For i = 1 To 31
            Dim i左 As Integer = (i - 1) * _MyDayWidth
            ' サービス日(8, day) is the per-day count read from both sides.
            Sno_保険 = btnDataList.日付リスト.サービス日(8, i)
            Dim sno_offset As Integer = panelDataList.日付リスト.サービス日(8, i)

            Dim bl日割 As Boolean = btnDataList.Is日割タイプ
            Dim i開始日 As Integer = btnDataList.日割_サービス開始日付
            Dim i終了日 As Integer = btnDataList.日割_サービス終了日付
            ' When the primary object has no count for this day and no service code, the other
            ' side's 日割 settings decide which days fall outside the range.
            If Sno_保険 = 0 AndAlso "" = btnDataList.サービスコード Then
                bl日割 = panelDataList.Is日割タイプ
                i開始日 = panelDataList.日割_サービス開始日付
                i終了日 = panelDataList.日割_サービス終了日付
            End If
            ' For type 76 rows (other than 7X initial-add and reduction rows) with 日割, days
            ' outside 日割_サービス開始日付 to 日割_サービス終了日付 have their button painted over with the day's
            ' shade, their rectangle cleared and no counts drawn, so they cannot be clicked; a
            ' range of 10 to 20 blanks days 1 to 9 and 21 to 31.
            If 76 = btnDataList.intサービス種類 AndAlso Not btnDataList.Is地域密着型_7X_初期加算行 AndAlso Not btnDataList.Is地域密着型_7X_減算独立行 Then

                If bl日割 Then
                    If i開始日 <= i AndAlso i <= i終了日 Then

                    Else
                        Dim y As Integer = 0
                        If Me._My提供票_ボタン表示 = en.提供票_ボタン表示.実績 Then
                            y += _MyTimeHeight + 1
                        End If

                        ' The cover-up box spans x 3 to 18 inside the column and 16 pixels down
                        ' from the band top, enough to hide the button.
                        Dim left As Integer = (i - 1) * _MyDayWidth + 3
                        Dim right As Integer = left + 15
                        Dim top As Integer = y + 13 + 3

                        Dim wc曜日色_明影色 As Color
                        Dim wc曜日色_暗影色 As Color
                        Dim s曜日 As String = fc.d日付関係.曜日_String(DateSerial(fc.d日付関係.西暦Y_Int(Me._My当月), fc.d日付関係.西暦M_Int(Me._My当月), i))

                        wc曜日色_暗影色 = Me.mグラデーション_暗い色
                        wc曜日色_明影色 = Me.mグラデーション_明るい色

                        Dim p月曜日_明影色 As Color = Color.FromArgb(&HF1, &HF3, &HF6)
                        Dim p月曜日_暗影色 As Color = Color.FromArgb(&HE7, &HEA, &HEE)

                        Dim p土曜日_明影色 As Color = Color.FromArgb(&HEC, &HEE, &HF0)
                        Dim p土曜日_暗影色 As Color = Color.FromArgb(&HE2, &HE6, &HE9)

                        ' Days past the month end are not shaded, but their rectangle is still
                        ' cleared.
                        If i > fc.d日付関係.日付D_Int(fc.d日付関係.月末(Me._My当月)) Then
                        Else
                            If "日" = VB.Mid(s曜日, 1, 1) Or "土" = VB.Mid(s曜日, 1, 1) Then
                                wc曜日色_明影色 = p土曜日_明影色
                                wc曜日色_暗影色 = p土曜日_暗影色
                            ElseIf "火" = VB.Mid(s曜日, 1, 1) Or "木" = VB.Mid(s曜日, 1, 1) Then
                                wc曜日色_明影色 = p月曜日_明影色
                                wc曜日色_暗影色 = p月曜日_暗影色
                            End If
                            fc.gグラフィック関係.draw四角形_グラデーション(g, left, y, right, top, wc曜日色_暗影色, wc曜日色_明影色)
                        End If

                        Me.mボタン座標(btnNo, i).X = -1
                        Me.mボタン座標(btnNo, i).Y = -1
                        Me.mボタン座標(btnNo, i).Width = -1
                        Me.mボタン座標(btnNo, i).Height = -1

                        Continue For
                    End If
                End If
            End If

            y開始 = 1
            If Me._My提供票_ボタン表示 = en.提供票_ボタン表示.実績 Then
                y開始 = _MyTimeHeight + 1
            End If

            Dim left1 As Integer = i左 + 4
            Dim top1 As Integer = y開始 + 2
            Dim right1 As Integer = i左 + 4 + 14
            Dim bottom1 As Integer = y開始 + 2 + 12
            ' Fill: light grey for the focused button; otherwise only when the two sides' counts
            ' differ, using Run.Get背景色と枠色 for Run.MajorNo, switched to the other tab's colour when
            ' the primary count is 0. In 予定管理 with 予定 0 and 実績 1 the button takes the 実績管理 colour.
            If Me.mPicNameNo_フォーカス = btnNo AndAlso Me.mDay_フォーカスボタン = i Then
                fc.gグラフィック関係.draw四角形_塗りつぶし(g, left1, top1, right1, bottom1, Color.FromArgb(&HF0, &HF0, &HF0), Color.FromArgb(&HF0, &HF0, &HF0), 1)
            Else
                If Sno_保険 <> sno_offset Then
                    Dim c面色 As Color = Run.Get背景色と枠色(Run.MajorNo)
                    If Run.MajorNo = en.タブボタン_番号.予定管理 AndAlso 0 = Sno_保険 Then
                        c面色 = Run.Get背景色と枠色(en.タブボタン_番号.実績管理)
                    ElseIf Run.MajorNo = en.タブボタン_番号.実績管理 AndAlso 0 = Sno_保険 Then
                        c面色 = Run.Get背景色と枠色(en.タブボタン_番号.予定管理)
                    End If
                    fc.gグラフィック関係.draw四角形_塗りつぶし(g, left1, top1, right1, bottom1, c面色, c面色, 1)
                End If
            End If

            ' Primary count is black, or grey when the row's buttons are disabled; numbers above 9
            ' start 3 pixels further left so two digits stay centred.
            If Sno_保険 > 0 Then
                Dim c文字色 As Color = Color.Black
                If is期間なのでグレー色 Then
                    c文字色 = Color.FromArgb(&HA8, &HA8, &HA8)
                End If
                Dim str日付2桁以上 As Integer = i左 + 6
                If Sno_保険 > 9 Then str日付2桁以上 = i左 + 3
                fc.gグラフィック関係.draw文字列(g, str日付2桁以上, y開始 + 3, CStr(Sno_保険), c文字色)
            End If

            ' The other side's count goes in the opposite band and is drawn grey.
            y開始 = 1
            If Me._My提供票_ボタン表示 = en.提供票_ボタン表示.予定 Then
                y開始 = _MyTimeHeight + 1
            End If
            If sno_offset > 0 Then
                Dim c文字色 As Color = Color.Black
                c文字色 = Color.FromArgb(&H80, &H80, &H80)

                Dim str日付2桁以上 As Integer = i左 + 6
                If sno_offset > 9 Then str日付2桁以上 = i左 + 3
                fc.gグラフィック関係.draw文字列(g, str日付2桁以上, y開始 + 3, CStr(sno_offset), c文字色)
            End If

        Next i
    End Sub

    Private mIs直前にDoubleClickEventあり As Boolean = False

    ''' <summary>
    ''' Repaints all four boxes of every slot; each paint reads scrl提供票.Value again, so this alone
    ''' scrolls the rows.
    ''' </summary>
    Private Sub scrl提供票_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles scrl提供票.ValueChanged

        With Me
            For i As Integer = 0 To Me.ctls見出し.Length - 1
                ctls見出し(i).Refresh()
                ctls単位数(i).Refresh()
                ctls日付(i).Refresh()
                ctls回数(i).Refresh()
            Next i

        End With

    End Sub

    ''' <summary>
    ''' Set by a non-right press on a heading and cleared by MouseUp and MouseLeave;
    ''' MouseDoubleClick acts only while it is True.
    ''' </summary>
    Private mMouseDownFlag As Boolean = False
    ''' <summary>
    ''' List index of the selected heading row, or -1; set in heading MouseDown and read by the
    ''' delete menu and the blue selection frame.
    ''' </summary>
    Private mSelected行 As Integer = -1

    ''' <summary>
    ''' Handles the heading context menu: a selected item whose text contains 削除 deletes the
    ''' selected row's primary object by raising _MyDelTeikyohyo after a Yes/No prompt, but only
    ''' when that object has 公費含む回数(8) above 0; otherwise a message says there is nothing to delete.
    ''' </summary>
    Private Sub ContextMenuStrip1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuStrip1.Click

        Dim wTSMI As ToolStripItem
        For Each wTSMI In Me.ContextMenuStrip1.Items
            If wTSMI.Selected Then
                If InStr(wTSMI.Text, "削除") > 0 Then
                    Dim m回数 As Integer = 0
                    Dim s名称 As String = "月間スケジュール"
                    ' Relies on mSelected行 having been set by the right-click in heading MouseDown
                    ' that opened the menu.
                    Dim wサービス As c請求_基本 = 利用提供票_予定と実績マージ済み_リスト(mSelected行).予定_提供票
                    If Me._My提供票_ボタン表示 = en.提供票_ボタン表示.実績 Then
                        wサービス = 利用提供票_予定と実績マージ済み_リスト(mSelected行).実績_提供票
                        s名称 = "スケジュール実績"
                    End If


                    If wサービス.公費含む回数(8) > 0 Then

                        Me.ContextMenuStrip1.Close()
                        ' The menu is closed first; answering No ends the handler with nothing
                        ' raised.
                        If MsgBox("スケジュールを削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

                        RaiseEvent _MyDelTeikyohyo(sender, wサービス)

                    Else
                        Me.ContextMenuStrip1.Close()
                        MsgBox("削除する「" & s名称 & "」が存在しません")
                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Last tooltip text shown by the units or count column; both compare against it, so a tooltip
    ''' is reshown only when the text differs.
    ''' </summary>
    Private mToolTipText As String = ""

    ''' <summary>
    ''' Scrolls one row per wheel notch, upward for a positive Delta; a wheel event reported outside
    ''' the control's bounds hands focus to the parent and does nothing else.
    ''' </summary>
    Private Sub base提供票_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles base提供票.MouseWheel
        If e.X < 0 OrElse e.X > Me.Width OrElse e.Y < 0 OrElse e.Y > Me.Height Then
            Me.Parent.Focus()
            Return
        End If


        ' Delta 120 moves up one row and -240 down two; CType rounds halves to even, so a half
        ' notch of 60 gives 0 and no movement.
        Dim 新しい編集インデックス As Integer = CType(e.Delta * 1 / 120, Integer) * -1 + scrl提供票.Value
        If 新しい編集インデックス < scrl提供票.Minimum Then
            新しい編集インデックス = scrl提供票.Minimum
        End If
        ' The top index is held so a full page stays visible: with Maximum 11 and LargeChange 7
        ' the index stops at 5.
        If 新しい編集インデックス + scrl提供票.LargeChange > scrl提供票.Maximum + 1 Then
            新しい編集インデックス = scrl提供票.Maximum - scrl提供票.LargeChange + 1
        End If
        scrl提供票.Value = 新しい編集インデックス

    End Sub

End Class
