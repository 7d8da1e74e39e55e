' Implements an owner-drawn button whose visible surface is PictureBox1, with three behaviours
' chosen by the button type: command, toggle and select-fixed. Mouse handlers on the picture box
' update the selection flag, then MouseDown, MouseUp and MouseDoubleClick all end in
' raiseEventClick, which settles the selection and raises click, double-click or unclick from the
' selection it found. Every repaint goes through myInvalidate. It picks one colour set from the
' state, builds a drawing record and lets subscribers replace or suppress it through events. It
' then passes the record list to a shared drawing routine. Colours that were never set are filled
' with defaults the first time the control paints.
Option Strict On
Option Explicit On

Public Class MyButton
    ''' <summary>
    ''' Raised before any state change. A subscriber that sets isCancel to True stops MouseDown
    ''' handling, or stops the click that a double-click would raise.
    ''' </summary>
    Public Event _MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
    Public Event _MyClick As EventHandler
    Public Event _MyUnClick As EventHandler
    Public Event _MyDoubleClick As EventHandler
    ''' <summary>
    ''' Subscribers may set IsNoDisp to skip the built-in drawing and may fill g3dList with their
    ''' own records. If they leave the list empty, the default record is used.
    ''' </summary>
    Public Event _MyPainting(ByVal sender As MyButton, ByVal g As Graphics, ByVal Status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)
    ''' <summary>
    ''' Raised once the list is final and just before drawing, so subscribers can still change its
    ''' contents.
    ''' </summary>
    Public Event _MyPaint直前のリスト(ByVal sender As MyButton, ByVal Status As en.ボタン_表示状態, ByRef g3dList As Collection)
    Public Event _MyPainted(ByVal sender As MyButton, ByVal g As Graphics, ByVal Status As en.ボタン_表示状態, ByVal g3dList As Collection)
    Public Event _MyFocus(ByVal sender As MyButton, ByVal isOn As Boolean)
    Public Event _MyShowContextMenu(ByVal sender As MyButton, ByVal x As Integer, ByVal y As Integer)
    ''' <summary>
    ''' A subscriber that sets the flag to True makes the double-click select the button directly
    ''' instead of raising _MyClicking.
    ''' </summary>
    Public Event _MyTreeListDoubleClicking(ByVal sender As MyButton, ByRef is展開行のクリック As Boolean)
    ''' <summary>
    ''' Raised from both MouseDown (isDoubleClick False) and MouseDoubleClick (True). Setting is処理済み
    ''' to True ends that handler before the selection is touched.
    ''' </summary>
    Public Event _MyTreeList展開部分クリック(ByVal sender As MyButton, ByVal x As Integer, ByVal y As Integer, ByVal isDoubleClick As Boolean, ByRef is処理済み As Boolean)

    Dim mText As String = ""
    ''' <summary>
    ''' mTextFont is owned by the control. Painting does not draw with it; each paint builds a new
    ''' font from the separate name, size and style fields below.
    ''' </summary>
    Dim mTextFont As System.Drawing.Font = Nothing
    Dim mTextFontName As String = ""
    Dim mTextFontSize As Single = 0
    Dim mTextFontStyle As FontStyle = FontStyle.Regular
    Dim mTextAlignment As en.文字列表示位置
    Dim mToolTipText As String = ""

    ''' <summary>
    ''' Decides which branch every mouse handler and raiseEventClick takes.
    ''' </summary>
    Dim mIsAction As en.ButtonType

    Dim mIsSelected As Boolean
    ''' <summary>
    ''' Set on a left press and cleared on MouseLeave and in raiseEventClick. MouseUp raises a click
    ''' only while it is still set.
    ''' </summary>
    Dim mIsKeepPushDown As Boolean
    ''' <summary>
    ''' Holds the selection as it was at the last press. For toggle buttons, raiseEventClick uses it
    ''' to decide whether to clear the selection.
    ''' </summary>
    Dim mIsPreMouseDown As Boolean
    ''' <summary>
    ''' The hover flag. It is set on the first move with no button held and cleared on leave and on
    ''' press. Painting uses focus colours only when the button is enabled and not selected.
    ''' </summary>
    Dim mOnFocus As Boolean

    Dim mTextColor As Color
    Dim mFaceColor As Color
    Dim mBrightShadowColor As Color
    Dim mDarkShadowColor As Color

    Dim mSelectedTextColor As Color
    Dim mSelectedFaceColor As Color
    Dim mSelectedBrightShadowColor As Color
    Dim mSelectedDarkShadowColor As Color

    ''' <summary>
    ''' Focus and disabled colours that are still empty are copied from the normal colours on the
    ''' first paint. After that, later changes to normal colours no longer reach them.
    ''' </summary>
    Dim mFocusTextColor As Color
    Dim mFocusFaceColor As Color
    Dim mFocusBrightShadowColor As Color
    Dim mFocusDarkShadowColor As Color

    Dim mDisableTextColor As Color
    Dim mDisableFaceColor As Color
    Dim mDisableBrightShadowColor As Color
    Dim mDisableDarkShadowColor As Color

    <System.ComponentModel.DefaultValueAttribute(0)> _
    Public Property _Myボタンタイプ() As en.ButtonType
        Get
            Return mIsAction
        End Get
        Set(value As en.ButtonType)
            mIsAction = value
        End Set
    End Property
    Public Property _MyIs選択状態() As Boolean
        Get
            Return mIsSelected
        End Get
        Set(ByVal value As Boolean)
            mIsSelected = value
            If mIsSelected Then
                value = value
            End If
        End Set
    End Property
    '選択中のボタンをクリックさせなくする
    Public Property _MyIs選択中ダブルクリック不可 As Boolean
    <System.ComponentModel.DefaultValueAttribute("Myボタン")> _
    Public Property _My文字列() As String
        Get
            Return mText
        End Get
        Set(ByVal value As String)
            mText = value
        End Set
    End Property
    Public Property _My文字列フォント() As Font
        Get
            Return mTextFont
        End Get
        Set(ByVal value As Font)
            ' Nothing is ignored and the current font stays.
            If value Is Nothing Then
                Exit Property
            End If
            ' The font is rebuilt when the name or size differs, when the incoming font is not Regular,
            ' or when the stored style is not Regular. An identical Regular font keeps the current
            ' instance.
            If mTextFont Is Nothing OrElse mTextFontName <> value.Name OrElse mTextFontSize <> value.Size OrElse
            value.Style <> FontStyle.Regular OrElse mTextFontStyle <> FontStyle.Regular Then
                ' The replaced instance is disposed, so a font obtained earlier from the getter
                ' must not be used afterwards.
                If mTextFont IsNot Nothing Then mTextFont.Dispose()

                mTextFontName = value.Name
                mTextFontSize = value.Size
                mTextFontStyle = FontStyle.Regular
                ' Only one style survives, checked in the order Bold, Italic, Strikeout,
                ' Underline. For example, Bold plus Underline is stored as Bold alone.
                If value.Bold Then
                    mTextFontStyle = FontStyle.Bold
                ElseIf value.Italic Then
                    mTextFontStyle = FontStyle.Italic
                ElseIf value.Strikeout Then
                    mTextFontStyle = FontStyle.Strikeout
                ElseIf value.Underline Then
                    mTextFontStyle = FontStyle.Underline
                End If
                ' A new Font is built from the name and size rather than keeping the caller's
                ' instance, so the caller still owns what it passed in.
                mTextFont = New Font(value.Name, value.Size, mTextFontStyle)

            End If
        End Set
    End Property
    Public Property _My文字表示位置() As en.文字列表示位置
        Get
            Return mTextAlignment
        End Get
        Set(ByVal value As en.文字列表示位置)
            mTextAlignment = value
        End Set
    End Property
    Public Property _My通常_文字色() As Color
        Get
            Return mTextColor
        End Get
        Set(ByVal value As Color)
            mTextColor = value
        End Set
    End Property
    Public Property _My通常_表面色() As Color
        Get
            Return mFaceColor
        End Get
        Set(ByVal value As Color)
            mFaceColor = value
            ' The picture box back colour follows whichever of the normal or selected face colours
            ' was set last.
            PictureBox1.BackColor = value
        End Set
    End Property
    Public Property _My通常_左上枠色() As Color
        Get
            Return mBrightShadowColor
        End Get
        Set(ByVal value As Color)
            mBrightShadowColor = value
        End Set
    End Property
    Public Property _My通常_右下枠色() As Color
        Get
            Return mDarkShadowColor
        End Get
        Set(ByVal value As Color)
            mDarkShadowColor = value
        End Set
    End Property

    '選択中
    Public Property _My選択中_文字色() As Color
        Get
            Return mSelectedTextColor
        End Get
        Set(ByVal value As Color)
            mSelectedTextColor = value
        End Set
    End Property
    Public Property _My選択中_表面色() As Color
        Get
            Return mSelectedFaceColor
        End Get
        Set(ByVal value As Color)
            mSelectedFaceColor = value
            PictureBox1.BackColor = value
        End Set
    End Property
    Public Property _My選択中_左上枠色() As Color
        Get
            Return mSelectedBrightShadowColor
        End Get
        Set(ByVal value As Color)
            mSelectedBrightShadowColor = value
        End Set
    End Property
    Public Property _My選択中_右下枠色() As Color
        Get
            Return mSelectedDarkShadowColor
        End Get
        Set(ByVal value As Color)
            mSelectedDarkShadowColor = value
        End Set
    End Property
    Public Property _Myフォーカス_表面色() As Color
        Get
            Return mFocusFaceColor
        End Get
        Set(ByVal value As Color)
            mFocusFaceColor = value
        End Set
    End Property
    Public Property _Myフォーカス_左上枠色() As Color
        Get
            Return mFocusBrightShadowColor
        End Get
        Set(ByVal value As Color)
            mFocusBrightShadowColor = value
        End Set
    End Property
    Public Property _Myフォーカス_右下枠色() As Color
        Get
            Return mFocusDarkShadowColor
        End Get
        Set(ByVal value As Color)
            mFocusDarkShadowColor = value
        End Set
    End Property
    Public Property _Myフォーカス_文字色() As Color
        Get
            Return mFocusTextColor
        End Get
        Set(ByVal value As Color)
            mFocusTextColor = value
        End Set
    End Property
    Public Property _My無効_表面色() As Color
        Get
            Return mDisableFaceColor
        End Get
        Set(ByVal value As Color)
            mDisableFaceColor = value
        End Set
    End Property
    Public Property _My無効_左上枠色() As Color
        Get
            Return mDisableBrightShadowColor
        End Get
        Set(ByVal value As Color)
            mDisableBrightShadowColor = value
        End Set
    End Property
    Public Property _My無効_右下枠色() As Color
        Get
            Return mDisableDarkShadowColor
        End Get
        Set(ByVal value As Color)
            mDisableDarkShadowColor = value
        End Set
    End Property
    Public Property _My無効_文字色() As Color
        Get
            Return mDisableTextColor
        End Get
        Set(ByVal value As Color)
            mDisableTextColor = value
        End Set
    End Property
    Public Property _Myツールチップ() As String
        'MouseEnterでツールチップをセットするのが、ポイント
        Get
            Return mToolTipText
        End Get
        Set(ByVal value As String)
            ' Nothing is ignored. Assigning the same text still calls showToolTip, which is how
            ' the mouse handlers' self-assignments re-arm the tip.
            If value Is Nothing Then
            Else
                If value <> mToolTipText Then
                    mToolTipText = value
                End If
                showToolTip(value)
            End If
        End Set
    End Property
    Dim mMouseXY As Point
    Dim mOldMouseXY As Point
    ''' <summary>
    ''' Empty text resets the remembered pointer position, so the next non-empty call goes through.
    ''' Non-empty text is skipped when mMouseXY equals the position last used, so repeated
    ''' assignments at one point do not restart the tip. mMouseXY changes only when MouseMove gains
    ''' focus. Because both points start at (0,0), a non-empty call before any hover returns early.
    ''' </summary>
    Private Sub showToolTip(ByVal value As String)
        If "" = value Then
            mOldMouseXY.X = 0
            mOldMouseXY.Y = 0
        Else
            If mMouseXY.X = mOldMouseXY.X AndAlso mMouseXY.Y = mOldMouseXY.Y Then
                Exit Sub
            Else
                mOldMouseXY.X = mMouseXY.X
                mOldMouseXY.Y = mMouseXY.Y
            End If
        End If

        If value <> "" Then
            ' AutomaticDelay also resets the other delays, so AutoPopDelay has to be set after it
            ' to keep the tip showing for a long time.
            ToolTip1.AutomaticDelay = 500
            ToolTip1.AutoPopDelay = 50000000
        Else
            ToolTip1.AutomaticDelay = 0
        End If

        ToolTip1.SetToolTip(PictureBox1, value)

    End Sub

    ''' <summary>
    ''' All drawing happens in PictureBox1's Paint handler, so refreshing the picture box is enough.
    ''' </summary>
    Public Overrides Sub Refresh()
        '何も描画しない。PictureBox1に一任

        PictureBox1.Refresh()
    End Sub
    ''' <summary>
    ''' Shadows the base property so that a change repaints the picture box. A call through a
    ''' base-typed reference reaches the base property and does not repaint.
    ''' </summary>
    Public Overloads Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal value As Boolean)
            MyBase.Enabled = value
            PictureBox1.Refresh()
        End Set
    End Property
    ''' <summary>
    ''' Runs on every Paint of PictureBox1. It fills in missing colours, picks the colour set for
    ''' the current state, builds one default record and raises the paint events around the shared
    ''' draw call.
    ''' </summary>
    Private Sub myInvalidate(ByVal g As Graphics) '描画
        Dim Status As en.ボタン_表示状態 = en.ボタン_表示状態.通常

        '２．すべての変数（未セットしてあるとき）色設定
        If mFaceColor.Equals(Color.Empty) Then mFaceColor = Color.White
        If mBrightShadowColor.Equals(Color.Empty) Then mBrightShadowColor = Color.FromArgb(CInt(230), CInt(230), CInt(230))
        If mDarkShadowColor.Equals(Color.Empty) Then mDarkShadowColor = Color.FromArgb(CInt(160), CInt(160), CInt(160))
        If mTextColor.Equals(Color.Empty) Then mTextColor = Color.Black
        If mSelectedFaceColor.Equals(Color.Empty) Then mSelectedFaceColor = Color.FromArgb(CInt(192), CInt(192), CInt(192))
        If mSelectedBrightShadowColor.Equals(Color.Empty) Then mSelectedBrightShadowColor = Color.FromArgb(CInt(128), CInt(128), CInt(128))
        If mSelectedDarkShadowColor.Equals(Color.Empty) Then mSelectedDarkShadowColor = Color.FromArgb(CInt(230), CInt(230), CInt(230))
        If mSelectedTextColor.Equals(Color.Empty) Then mSelectedTextColor = Color.White
        ' The order matters: focus and disabled defaults copy the normal colours, which the lines
        ' above have already defaulted.
        If mFocusFaceColor.Equals(Color.Empty) Then mFocusFaceColor = mFaceColor
        If mFocusBrightShadowColor.Equals(Color.Empty) Then mFocusBrightShadowColor = mBrightShadowColor
        If mFocusDarkShadowColor.Equals(Color.Empty) Then mFocusDarkShadowColor = mDarkShadowColor
        If mFocusTextColor.Equals(Color.Empty) Then mFocusTextColor = mTextColor
        If mDisableFaceColor.Equals(Color.Empty) Then mDisableFaceColor = mFaceColor
        If mDisableBrightShadowColor.Equals(Color.Empty) Then mDisableBrightShadowColor = mBrightShadowColor
        If mDisableDarkShadowColor.Equals(Color.Empty) Then mDisableDarkShadowColor = mDarkShadowColor
        If mDisableTextColor.Equals(Color.Empty) Then mDisableTextColor = Color.FromArgb(CInt(200), CInt(200), CInt(200))
        ' With no font assigned, an empty name and zero size are passed on to the font builder.
        If mTextFont Is Nothing Then mTextFontName = "" : mTextFontSize = 0 : mTextFontStyle = FontStyle.Regular
        If mText Is Nothing Then mText = Me.Name

        '３．最終層 描画色（選択状態）設定
        Dim textCol As Color = mTextColor : Dim faceCol As Color = mFaceColor : Dim brightCol As Color = mBrightShadowColor : Dim darkCol As Color = mDarkShadowColor
        ' Precedence is disabled, then selected, then focus, then normal. For example, a button
        ' that is enabled, selected and hovered paints with the selected colours.
        If Enabled Then
            If mIsSelected Then
                Status = en.ボタン_表示状態.選択
                textCol = mSelectedTextColor : faceCol = mSelectedFaceColor : brightCol = mSelectedBrightShadowColor : darkCol = mSelectedDarkShadowColor
            ElseIf mOnFocus Then
                Status = en.ボタン_表示状態.フォーカス
                textCol = mFocusTextColor : faceCol = mFocusFaceColor : brightCol = mFocusBrightShadowColor : darkCol = mFocusDarkShadowColor
            End If
        Else
            Status = en.ボタン_表示状態.無効
            textCol = mDisableTextColor : faceCol = mDisableFaceColor : brightCol = mDisableBrightShadowColor : darkCol = mDisableDarkShadowColor
        End If

        ' A new record and font are made on each paint. The font is disposed on both exit paths
        ' below.
        Dim g3d As New xData.g3D_Data
        g3d.文字列 = mText
        g3d.文字表示位置 = CType(mTextAlignment, xData.eVal_g3d表示位置)
        g3d.文字色 = textCol
        g3d.文字フォント = fc.gグラフィック関係.drawフォント作成(mTextFontName, mTextFontSize, mTextFontStyle)
        g3d.表面色 = faceCol
        g3d.明影色 = brightCol
        g3d.暗影色 = darkCol

        Dim isNoDisp As Boolean = False
        Dim g3dList As New Collection

        RaiseEvent _MyPainting(Me, g, Status, isNoDisp, g3dList)
        ' The default record is drawn only when subscribers added nothing. Its font is still
        ' disposed afterwards either way.
        If g3dList.Count = 0 Then g3dList.Add(g3d)
        ' Drawing is skipped, but _MyPainted still fires so that subscribers who drew for
        ' themselves can finish.
        If isNoDisp Then
            RaiseEvent _MyPainted(Me, g, Status, g3dList)
            g3d.文字フォント.Dispose()
            Exit Sub
        End If
        '4．最終層 描画（すべての描画）
        RaiseEvent _MyPaint直前のリスト(Me, Status, g3dList)

        ' The clear flag stays True only when exactly one record will be drawn.
        Dim is白クリア As Boolean = True
        If g3dList.Count > 1 Then
            is白クリア = False
        End If
        ' Width minus one and height minus one keep the right and bottom edges inside the box.
        fc.gグラフィック関係.draw3Dボタン(g, 0, 0, PictureBox1.Width - 1, PictureBox1.Height - 1, g3dList, is白クリア)

        RaiseEvent _MyPainted(Me, g, Status, g3dList)


        g3d.文字フォント.Dispose()

    End Sub

    ''' <summary>
    ''' Guards run in order: tab check, selected-block check, tree-list hook, then command type. A
    ''' double-click with any button other than left skips both hooks but still reaches
    ''' raiseEventClick(True).
    ''' </summary>
    Private Sub PictureBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDoubleClick
        ' Select-fixed buttons ignore double-clicks while Run.MinorNo equals this tab value.
        If Run.MinorNo = en.タブシート_番号.提供サービス計画書_一覧 AndAlso mIsAction = en.ButtonType.選択固定_ボタン動作 Then
            Exit Sub
        End If
        If _MyIs選択中ダブルクリック不可 AndAlso mIsAction = en.ButtonType.選択固定_ボタン動作 AndAlso mIsSelected = True Then
            Exit Sub
        End If

        Dim is処理済み As Boolean = False
        RaiseEvent _MyTreeList展開部分クリック(Me, e.X, e.Y, True, is処理済み)
        If is処理済み Then
            Exit Sub
        End If

        If mIsAction = en.ButtonType.コマンド_ボタン動作 Then Exit Sub
        Dim isCancel As Boolean = False
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim isTreeListDblClick As Boolean = False
            RaiseEvent _MyTreeListDoubleClicking(Me, isTreeListDblClick)
            If isTreeListDblClick = False Then
                RaiseEvent _MyClicking(Me, isCancel)
            Else
                ' Marking the button selected makes raiseEventClick see a selected state, so it
                ' raises _MyDoubleClick.
                mIsSelected = True
            End If
        End If
        If isCancel Then
            Exit Sub
        End If

        raiseEventClick(True)
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If mIsAction <> en.ButtonType.コマンド_ボタン動作 Then
                Dim isCancel As Boolean = False
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    ' A cancel here leaves the selection and hover flag unchanged and skips the
                    ' repaint.
                    RaiseEvent _MyClicking(Me, isCancel)
                End If
                If isCancel Then
                    Exit Sub
                End If

                Dim is処理済み As Boolean = False
                RaiseEvent _MyTreeList展開部分クリック(Me, e.X, e.Y, False, is処理済み)
                If is処理済み Then Exit Sub

                mIsPreMouseDown = mIsSelected
                mIsKeepPushDown = True
                ' A select-fixed button that is already selected stays so and raises nothing.
                ' MouseUp also returns early for this type.
                If mIsAction = en.ButtonType.選択固定_ボタン動作 AndAlso mIsSelected = True Then
                    Exit Sub
                End If
                ' Toggle and select-fixed buttons act on press, not release. Toggle example:
                ' unselected becomes True, raiseEventClick keeps it (it was False before the
                ' press) and raises _MyClick. Selected becomes False and raises _MyUnClick. For
                ' select-fixed, raiseEventClick clears the selection again, so it stays selected
                ' only if a _MyClick subscriber sets _MyIs選択状態.
                mIsSelected = Not mIsSelected
                If mIsAction = en.ButtonType.トグル_ボタン動作 AndAlso mIsSelected = False Then
                    raiseEventClick(False)
                Else
                    raiseEventClick(False)
                End If
            Else
                ' A command button only shows the pressed look here; its click waits for MouseUp.
                mIsPreMouseDown = mIsSelected
                mIsKeepPushDown = True
                mIsSelected = True

            End If

            ' Pressing removes the hover look.
            mOnFocus = False
            PictureBox1.Refresh()
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            ' The right button only asks for a context menu; the selection is unchanged.
            RaiseEvent _MyShowContextMenu(Me, e.X, e.Y)
        End If
    End Sub


    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' Self-assignment runs the setter, which re-arms the tooltip on entry.
        _Myツールチップ = _Myツールチップ
    End Sub
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        ' Leaving cancels a pending press, so a later MouseUp raises nothing, and a command button
        ' loses its pressed look.
        mIsKeepPushDown = False

        If mIsAction = en.ButtonType.コマンド_ボタン動作 Then
            mIsSelected = False
        End If
        mOnFocus = False
        PictureBox1.Refresh()
        ' Resets the remembered position so the tooltip can show again on the next entry.
        showToolTip("")
        RaiseEvent _MyFocus(Me, False)
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove

        ' With no button held, only hover is handled. The position and tooltip are updated once,
        ' when focus is first gained.
        If e.Button = Windows.Forms.MouseButtons.None Then
            '  ●フォーカス処理(ボタンを押してない状態で、マウスが移動した時だけ調べられる）
            If Not mOnFocus Then
                mOnFocus = True
                PictureBox1.Refresh()
                mMouseXY.X = e.X
                mMouseXY.Y = e.Y
                _Myツールチップ = _Myツールチップ
                RaiseEvent _MyFocus(Me, True)
            End If
        Else
            If mIsAction = en.ButtonType.選択固定_ボタン動作 Then
                If Not (0 <= e.X And e.X <= PictureBox1.Width And
                    0 <= e.Y And e.Y <= PictureBox1.Height) Then
                    If e.Button = Windows.Forms.MouseButtons.Left Then
                        mIsPreMouseDown = False
                    End If
                End If
            Else
                ' The bounds include Width and Height themselves, one pixel past the last drawn
                ' column and row.
                If 0 <= e.X And e.X <= PictureBox1.Width And
                    0 <= e.Y And e.Y <= PictureBox1.Height Then
                    '範囲内
                    If mIsAction = en.ButtonType.コマンド_ボタン動作 And mIsKeepPushDown Then
                        mIsSelected = True
                        PictureBox1.Refresh()
                    End If
                Else
                    '範囲外
                    If mIsSelected Then
                        If mIsKeepPushDown And mIsAction = en.ButtonType.コマンド_ボタン動作 Then
                            mIsSelected = False
                        End If
                        PictureBox1.Refresh()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only command buttons get here. They click when the press is still pending and the pointer
    ''' kept the button selected.
    ''' </summary>
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If mIsAction = en.ButtonType.選択固定_ボタン動作 OrElse
               mIsAction = en.ButtonType.トグル_ボタン動作 Then Exit Sub
            If mIsKeepPushDown Then
                raiseEventClick(False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the pending press, settles the selection and raises one event from the selection
    ''' found on entry. Toggle buttons lose their selection only when both it and mIsPreMouseDown
    ''' are True; every other type is always cleared.
    ''' </summary>
    Private Sub raiseEventClick(ByVal isDoubleClick As Boolean)
        mIsKeepPushDown = False
        ' Captured before clearing, because the event raised below depends on it, not on the
        ' cleared value.
        Dim is直前の状態選択中 As Boolean = mIsSelected 'クリックが検証された以前の状態を保存しておく
        If mIsAction = en.ButtonType.トグル_ボタン動作 Then
            If mIsSelected = True And mIsPreMouseDown = True Then
                mIsSelected = False
            End If
        Else
            mIsSelected = False
        End If

        PictureBox1.Refresh()
        If is直前の状態選択中 = True Then
            If isDoubleClick Then
                RaiseEvent _MyDoubleClick(Me, New EventArgs())
            Else
                RaiseEvent _MyClick(Me, New EventArgs())
            End If
        Else
            ' Only toggle buttons report an unclick, when they were unselected on entry.
            If mIsAction = en.ButtonType.トグル_ボタン動作 Then RaiseEvent _MyUnClick(Me, New EventArgs())
        End If

    End Sub


    ''' <summary>
    ''' All drawing of the control goes through myInvalidate with the picture box's Graphics.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        myInvalidate(e.Graphics)
    End Sub

    ''' <summary>
    ''' Exposes the designer's component container, which holds ToolTip1 and other components.
    ''' </summary>
    Public Function _MyGetComponents() As System.ComponentModel.IContainer
        Return components
    End Function

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        mToolTipText = _Myツールチップ


        'InitializeComponent() の呼び出しの後で初期化を追加します。
    End Sub


End Class
