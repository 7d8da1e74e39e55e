''' <summary>
''' Image button built on the picture box picCur that tracks mouse state and reports a display state
''' for the host to paint. Mouse handlers update the shared flags mIsSelected, mIsClicking,
''' mIsKeepPushDown, mIsPreMouseDown and mOnFocus. Each change calls myInvalidate, which folds the
''' flags into one state and raises _MyPainting. A left-button release first raises the cancellable
''' _MyClicking, then raiseEventClick resets the flags by button type and raises _MyClick if the
''' button was selected at release.
''' </summary>
Public Class MyPicButton

#Region "■デリゲート"
    'デリゲート
    Public Delegate Sub _MyClickingEventHandler(ByVal sender As Object, ByRef isCancel As Boolean)
    Public Delegate Sub _MyPaintingEventHandler(ByVal sender As Object, ByVal Status As en.ボタン_表示状態)
    Public Delegate Sub _MyPaintedEventHandler(ByVal sender As Object, ByVal Status As en.ボタン_表示状態)
    ''' <summary>
    ''' x and y are the mouse position within picCur when the right button goes down.
    ''' </summary>
    Public Delegate Sub _MyShowContextMenuEventHandler(ByVal sender As Object, ByVal x As Integer, ByVal y As Integer)
#End Region
#Region " Events宣言 "
    'イベント一覧
    '         
    ' _MyClicking     ボタンが【Click】される時に発生のイベント
    ' _MyClick       ボタンが【Click】されたイベント
    ' _MyPainting     再描画が開題され開始する時に発生のイベント
    ' _MyPainted      再描画が終了した時に発生のイベント
    '         
    Public Event _MyClicking As _MyClickingEventHandler
    Public Event _MyClick As System.EventHandler
    Public Event _MyPainting As _MyPaintingEventHandler
    Public Event _MyPainted As _MyPaintedEventHandler
    Public Event _MyShowContextMenu As _MyShowContextMenuEventHandler
#End Region

#Region " 公開プロパティ "

    'Property名        説明
    '        
    ' _Myボタンタイプ   ボタンのタイプを設定します

#End Region

    '/////// Public Propety Indirect ///////
    <System.ComponentModel.DefaultValue(0)> _
    Public Property _Myボタンタイプ() As en.ButtonType
        Get
            Return mIsAction
        End Get
        Set(ByVal Value As en.ButtonType)
            mIsAction = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting this does not repaint; the new state shows at the next myInvalidate call.
    ''' </summary>
    Public Property _MyIs選択状態() As Boolean
        Get
            Return mIsSelected
        End Get
        Set(ByVal Value As Boolean)
            mIsSelected = Value
        End Set
    End Property


#Region " プロパティの宣言 "
    '/////// Count Public Propety ///////'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//'//

    '////////////////////////////////////////////////////////////////////////////
    '           ：'//_ToolTip [_Myツールチップ]
    '////////////////////////////////////////////////////////////////////////////
    '/////// Public Propety ///////
    Private mText As String = ""
    Private mTextFontName As String = ""
    Private mTextFontSize As Single = 0
    Private mTextFontStyle As System.Drawing.FontStyle = System.Drawing.FontStyle.Regular
    Private mTextAlignment As en.文字列表示位置

    Private mToolTipText As String = ""
    Public Property _Myツールチップ() As String
        Get
            Return mToolTipText
        End Get
        Set(ByVal Value As String)
            ' Nothing and empty strings are ignored, so once set, the tooltip cannot be cleared
            ' through this property.
            If Value IsNot Nothing AndAlso Value <> "" Then
                mToolTipText = Value

            End If
        End Set
    End Property

#End Region '/////// Public Propety Indirect ////////////////////////////

#Region " メンバー変数の宣言 "
    '/////// Private Variable ///////
    Dim mIsAction As en.ButtonType

    'マウスPointがボタン上にあるか否か
    Dim mIsSelected As Boolean

    'マウスボタンが放された時 [MouseDown] - [MouseUP]
    Dim mIsKeepPushDown As Boolean

    'マウスボタン放された時のFlag
    Dim mIsPreMouseDown As Boolean

    'マウスボタンが押された時
    Dim mIsClicking As Boolean

    'フォーカス枠の有無の設定
    Dim mOnFocus As Boolean

    'ボタン画像の状態ごとの管理変数
    Dim mNormalImage As Image
    Dim mFocusImage As Image
    Dim mClickedImage As Image
    Dim mSelectedImage As Image
    Dim mDisableImage As Image

    ''' <summary>
    ''' Last text shown by showToolTip, used to skip showing the same tip again.
    ''' </summary>
    Dim oldToolTip As String = ""
#End Region '/////// Private Variable //////////////////////////////

    ''' <summary>
    ''' Non-empty text is attached and shown for 5000 ms with long delays. Empty text hides the tip
    ''' and resets oldToolTip, so the next hover shows it again.
    ''' </summary>
    Private Sub showToolTip(ByVal value As String)
        If oldToolTip = value Then Exit Sub
        oldToolTip = value

        If value <> "" Then
            ToolTip1.AutomaticDelay = 500000
            ToolTip1.AutoPopDelay = 50000000

            ToolTip1.SetToolTip(Me.picCur, value)
            ToolTip1.Show(_Myツールチップ, Me.picCur, 5000)
        Else
            ToolTip1.AutomaticDelay = 0
            ToolTip1.Hide(Me.picCur)
            oldToolTip = ""
        End If
    End Sub

    ''' <summary>
    ''' Refresh goes through myInvalidate, so it raises _MyPainting with the current state.
    ''' </summary>
    Public Overrides Sub Refresh()
        Me.myInvalidate()
    End Sub
    '//・Button.Enabled：強制的に再描画
    Public Overloads Property Enabled As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(value As Boolean)
            MyBase.Enabled = value
            Me.myInvalidate()
        End Set
    End Property
    Public Sub New()
        '//コンポーネント初期化
        Call InitializeComponent()

        Me.Width = 89
        Me.Height = 40

        '//プロパティ初期処理
        mToolTipText = Me._Myツールチップ
    End Sub
    'マウス関連の処理
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCur.MouseDown
        ' Toggle: pressing a selected button only records mIsPreMouseDown as True and leaves the
        ' deselect to raiseEventClick, while pressing an unselected one selects it and flips
        ' mIsClicking. Command: the button is selected while held.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If mIsAction = en.ButtonType.トグル_ボタン動作 Then
                mIsPreMouseDown = mIsSelected
                mIsKeepPushDown = True
                If mIsSelected = True Then
                    Exit Sub
                End If

                mIsSelected = Not mIsSelected
                mIsClicking = Not mIsClicking
            Else
                mIsPreMouseDown = mIsSelected
                mIsKeepPushDown = True
                mIsSelected = True
            End If

            mOnFocus = False

            myInvalidate()
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            RaiseEvent _MyShowContextMenu(Me, e.X, e.Y)
        End If
    End Sub
    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCur.MouseEnter
        '//フォーカスを強制的に渡す
        Me.picCur.Focus()
        showToolTip(_Myツールチップ)
    End Sub
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCur.MouseLeave
        mIsKeepPushDown = False
        ' A toggle keeps its selection when the mouse leaves; mIsClicking is cleared for both
        ' types so the pressed look does not persist.
        If mIsAction <> en.ButtonType.トグル_ボタン動作 Then mIsSelected = False
        mIsClicking = False   'これが重要
        mOnFocus = False
        myInvalidate()
        showToolTip("")


    End Sub
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCur.MouseMove
        ' With no button held, the first move over the control sets the hover focus state and
        ' repaints once.
        If e.Button = 0 Then
            If mOnFocus = False Then
                mOnFocus = True
                myInvalidate()
            End If
            Exit Sub
        End If

        If mIsAction = en.ButtonType.トグル_ボタン動作 Then
            ' Dragging a held left button out of a toggle clears mIsPreMouseDown, so on release a
            ' selected toggle stays selected instead of deselecting.
            If 0 <= e.X And e.X <= picCur.Width And 0 <= e.Y And e.Y <= picCur.Height Then
            Else
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    mIsPreMouseDown = False
                End If
            End If
        Else

            If 0 <= e.X And e.X <= picCur.Width And 0 <= e.Y And e.Y <= picCur.Height Then
                ' A held command button is reselected when the pointer comes back and deselected
                ' when it leaves. Releasing outside then finds mIsSelected False and raises no
                ' _MyClick.
                If mIsAction = en.ButtonType.コマンド_ボタン動作 And mIsKeepPushDown Then
                    mIsSelected = True
                    myInvalidate()
                End If
            Else
                If mIsSelected Then
                    mIsSelected = False
                    myInvalidate()
                End If
            End If

        End If

    End Sub
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCur.MouseUp
        Dim isCancel As Boolean = False
        ' Only the left button can click.
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Left Then
            RaiseEvent _MyClicking(Me, isCancel)
        End If

        If isCancel Then
            mIsSelected = False
            mIsPreMouseDown = False
            myInvalidate()
            Exit Sub
        End If

        If mIsAction = en.ButtonType.トグル_ボタン動作 Then
        End If
        mIsClicking = False
        raiseEventClick()

    End Sub
    Private Sub raiseEventClick()
        mIsKeepPushDown = False
        ' Whether _MyClick fires is decided from the selection before it is reset. Toggle example:
        ' on an unselected button, the press selects it with mIsPreMouseDown False, so release
        ' keeps it selected and raises _MyClick. Pressed again, mIsPreMouseDown is True, so it
        ' deselects and still raises _MyClick.
        Dim isReturnEventClick As Boolean = mIsSelected
        If mIsAction = en.ButtonType.トグル_ボタン動作 Then
            If mIsSelected = True And mIsPreMouseDown = True Then
                mIsSelected = False
                mIsClicking = False
            End If
        Else
            'コマンドの場合
            mIsSelected = False
            mIsClicking = False
        End If
        myInvalidate()

        If isReturnEventClick Then
            RaiseEvent _MyClick(Me, New System.EventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Priority is disabled, then clicking, then selected, then hover focus, otherwise normal; the
    ''' state is handed to _MyPainting handlers rather than drawn here.
    ''' </summary>
    Private Sub myInvalidate()
        Dim sts As en.ボタン_表示状態 = en.ボタン_表示状態.通常
        If Me.Enabled Then
            If mIsClicking Then
                sts = en.ボタン_表示状態.クリック
            ElseIf mIsSelected Then
                sts = en.ボタン_表示状態.選択
            ElseIf mOnFocus Then
                sts = en.ボタン_表示状態.フォーカス
            End If
        Else
            sts = en.ボタン_表示状態.無効
        End If
        RaiseEvent _MyPainting(Me, sts)
    End Sub

End Class
