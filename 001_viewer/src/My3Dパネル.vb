''' <summary>
''' A user control that draws a sunken or raised 3D panel with text onto PictureBox1 by passing its
''' stored colors, alignment and font to fc.gグラフィック関係.draw3Dボタン. Property setters only store values,
''' except that the face color also sets the box's back color and the tooltip setter configures
''' ToolTip1. Drawing happens only when PictureBox1 paints. Each paint raises _MyPainting so a host
''' can supply its own rows or cancel, then raises _MyPainted. The control owns mTextFont, replacing
''' it when the font changes and disposing it on Disposed.
''' </summary>
Public Class My3Dパネル

    ''' <summary>
    ''' At paint time these values are cast by number to xData.eVal_g3d表示位置, so both enums must keep
    ''' the same numbering for alignment to carry over.
    ''' </summary>
    Enum 文字列表示位置 As Integer
        センター = 0
        左寄せ = 1
        右寄せ = 2
    End Enum
    ''' <summary>
    ''' 浮上り passes the bright color as 明影色 and the dark one as 暗影色; 凹み swaps the two. mIsShape
    ''' starts at 0, which is 凹み.
    ''' </summary>
    Enum PanelType As Integer
        凹み = 0
        浮上り = 1
    End Enum
    ''' <summary>
    ''' IsNoDisp and g3dList are ByRef so that whatever a handler sets or adds reaches myInvalidate.
    ''' </summary>
    Public Event _MyPainting(ByVal sender As My3Dパネル, ByVal g As Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)
    Public Event _MyPainted(ByVal sender As My3Dパネル, ByVal g As Drawing.Graphics, ByVal g3dList As Collection)

    '描画用データバッファ
    Private mText As String = ""

    Private mTextFont As Font = Nothing
    ''' <summary>
    ''' These three mirror mTextFont and are what paint passes to drawフォント作成. When no font is set
    ''' they are reset to "", 0 and Regular.
    ''' </summary>
    Private mTextFontName As String = ""
    Private mTextFontSize As Single = 0
    Private mTextFontStyle As FontStyle = FontStyle.Regular

    Private mTextAlignment As 文字列表示位置
    Private mToolTipText As String = ""
    Private mIsShape As PanelType
    Private mTextColor As Color
    Private mFaceColor As Color
    Private mBrightShadowColor As Color
    Private mDarkShadowColor As Color


    <System.ComponentModel.DefaultValue(PanelType.凹み)> _
    Public Property _Myパネル形状() As PanelType
        Get
            Return mIsShape
        End Get
        Set(ByVal Value As PanelType)
            mIsShape = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue("Myボタン")> _
    Public Property _My文字列() As String
        Get
            Return mText
        End Get
        Set(ByVal Value As String)
            mText = Value
        End Set
    End Property

    Public Property _My文字列フォント() As Font
        Get
            Return mTextFont
        End Get
        Set(ByVal textFont As Font)
            If textFont Is Nothing Then
                Exit Property
            End If
            Dim isFontChanged As Boolean
            ' The font is rebuilt only when name or size differ, the new font has any style, or the
            ' stored style is not Regular. Otherwise the setter exits and keeps the current font.
            If mTextFont Is Nothing OrElse mTextFontName <> textFont.Name OrElse _
                mTextFontSize <> textFont.Size Then
                ' something else changes
                isFontChanged = True
            ElseIf textFont.Style <> FontStyle.Regular OrElse _
                mTextFontStyle <> FontStyle.Regular Then
                isFontChanged = True
            Else
                Exit Property
            End If
            If isFontChanged Then
                ' The control owns its font, so the old one is released before it is replaced.
                If Not mTextFont Is Nothing Then
                    mTextFont.Dispose()
                End If
                mTextFontName = textFont.Name
                mTextFontSize = textFont.Size
                ' Only one style is kept, checked in the order Bold, Italic, Strikeout, Underline.
                ' For example, a Bold plus Italic font is stored as Bold alone.
                mTextFontStyle = FontStyle.Regular
                If (textFont.Bold) Then
                    mTextFontStyle = FontStyle.Bold
                ElseIf (textFont.Italic) Then
                    mTextFontStyle = FontStyle.Italic
                ElseIf (textFont.Strikeout) Then
                    mTextFontStyle = FontStyle.Strikeout
                ElseIf (textFont.Underline) Then
                    mTextFontStyle = FontStyle.Underline
                End If
                ' A new Font is built rather than the caller's being kept, so the caller may
                ' dispose its own font.
                mTextFont = New Font(textFont.Name, textFont.Size, mTextFontStyle)
            End If
        End Set
    End Property

    Public Property _My文字表示位置() As 文字列表示位置
        Get
            Return mTextAlignment
        End Get
        Set(ByVal Value As 文字列表示位置)
            mTextAlignment = Value
        End Set
    End Property

    Public Property _My通常_文字色() As Color
        Get
            Return mTextColor
        End Get
        Set(ByVal Value As Color)
            mTextColor = Value
        End Set
    End Property

    Public Property _My通常_表面色() As Color
        Get
            Return mFaceColor
        End Get
        Set(ByVal Value As Color)
            mFaceColor = Value
            ' This keeps the box's background the same as the panel face.
            Me.PictureBox1.BackColor = Value
        End Set
    End Property

    Public Property _My通常_左上枠色() As Color
        Get
            Return mBrightShadowColor
        End Get
        Set(ByVal Value As Color)
            mBrightShadowColor = Value
        End Set
    End Property

    Public Property _My通常_右下枠色() As Color
        Get
            Return mDarkShadowColor
        End Get
        Set(ByVal Value As Color)
            mDarkShadowColor = Value
        End Set
    End Property

    Public Property _Myツールチップ() As String
        Get
            Return mToolTipText
        End Get
        Set(ByVal Value As String)
            ' Empty text leaves mToolTipText unchanged and sets an empty tip, so nothing is shown.
            If Value <> "" Then
                mToolTipText = Value
                Me.ToolTip1.AutomaticDelay = 500
                ' Setting AutomaticDelay also resets AutoPopDelay, so AutoPopDelay must be
                ' assigned after it to take effect.
                Me.ToolTip1.AutoPopDelay = 50000000
            Else
                Me.ToolTip1.AutomaticDelay = 0
            End If
            Me.ToolTip1.SetToolTip(Me.PictureBox1, Value)
        End Set
    End Property
    Public Overrides Sub Refresh()
        ' All drawing happens in PictureBox1's Paint handler, so refreshing the box is what
        ' repaints the panel.
        Me.PictureBox1.Refresh()
    End Sub
    Public Event _MyClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' The sender passed on is PictureBox1, not this control.
        RaiseEvent _MyClick(sender, e)
    End Sub
    Private Sub picturebox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' Passing the stored text back through the setter reapplies the delays and the tip. MouseLeave
        ' only hides the tip and keeps the stored text.
        Me._Myツールチップ = Me._Myツールチップ
    End Sub
    Private Sub picturebox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        Me.ToolTip1.Hide(Me.PictureBox1)
    End Sub

    Private Sub picturebox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        ' Despite its name, myInvalidate draws directly with the paint Graphics rather than
        ' requesting a repaint.
        myInvalidate(e.Graphics)
    End Sub
    Private Sub myInvalidate(ByVal g As Graphics)
        ' The host may add its own rows to g3dList (they replace the default text row) or set
        ' IsNoDisp to skip the drawing; _MyPainted follows either way.
        Dim g3dList As New Collection
        Dim IsNoDisp As Boolean = False
        RaiseEvent _MyPainting(Me, g, IsNoDisp, g3dList)
        If IsNoDisp Then
            RaiseEvent _MyPainted(Me, g, g3dList)
            Exit Sub
        End If
        '色データの確認
        If Me.mFaceColor.Equals(Color.Empty) Then
            Me.mFaceColor = Color.White
        End If
        If Me.mBrightShadowColor.Equals(Color.Empty) Then
            Me.mBrightShadowColor = Color.FromArgb(230, 230, 230)
        End If
        If Me.mDarkShadowColor.Equals(Color.Empty) Then
            Me.mDarkShadowColor = Color.FromArgb(160, 160, 160)
        End If
        If Me.mTextColor.Equals(Color.Empty) Then
            Me.mTextColor = Color.Black
        End If
        If Me.mTextFont Is Nothing Then
            Me.mTextFontName = ""
            Me.mTextFontSize = 0
            Me.mTextFontStyle = FontStyle.Regular
        End If

        '変数セット
        Dim FontColor As Color = Me.mTextColor
        Dim FaceColor As Color = Me.mFaceColor
        Dim BrightLineColor As Color
        Dim DarkLineColor As Color
        If Me.mIsShape = PanelType.浮上り Then
            BrightLineColor = Me.mBrightShadowColor
            DarkLineColor = Me.mDarkShadowColor
        Else
            BrightLineColor = Me.mDarkShadowColor
            DarkLineColor = Me.mBrightShadowColor
        End If
        ' Every field is filled before the row is added. Data.文字フォント is set just before Add so the
        ' stored row carries the font.
        Dim Data As xData.g3D_Data
        Data.文字列 = Me.mText
        Data.文字表示位置 = CType(Me.mTextAlignment, xData.eVal_g3d表示位置)
        Data.文字表示X座標 = 0

        Data.文字フォント = Nothing
        Data.文字色 = FontColor
        Data.表面色 = FaceColor
        Data.明影色 = BrightLineColor
        Data.暗影色 = DarkLineColor
        ' 描画
        If g3dList.Count = 0 Then
            ' A font is created only when the host added no rows. It is disposed after drawing.
            Data.文字フォント = fc.gグラフィック関係.drawフォント作成(Me.mTextFontName, Me.mTextFontSize, Me.mTextFontStyle)
            g3dList.Add(Data)
        End If
        ' Width - 1 and Height - 1 keep the last pixel column and row inside the box; a 100×30 box
        ' gives 99 and 29.
        fc.gグラフィック関係.draw3Dボタン(g, 0, 0, Me.PictureBox1.Width - 1, Me.PictureBox1.Height - 1, g3dList, True)
        ' When host rows were used, Data.文字フォント is still Nothing, so fonts in host rows are not
        ' disposed here.
        If Data.文字フォント IsNot Nothing Then Data.文字フォント.Dispose()
        RaiseEvent _MyPainted(Me, g, g3dList)
    End Sub

    Private Sub My3Dパネル_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' This releases the font owned by the control. Clearing the field keeps later code from
        ' using a disposed font.
        If mTextFont IsNot Nothing Then mTextFont.Dispose()
        mTextFont = Nothing
    End Sub

    Sub New()
        ' このメソッド呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' コンポーネントの初期化処理はこの呼び出しの後に行います。
        mToolTipText = Me._Myツールチップ

    End Sub
End Class
