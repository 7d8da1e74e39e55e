''' <summary>
''' A user control that draws a 3D panel onto its PictureBox1 and exposes text, font, alignment,
''' color and tooltip settings as properties. Each paint of the picture box runs myInvalidate. It
''' first raises _MyPainting, where a handler may fill the list of g3d rows or suppress drawing. It
''' then fills in default colors, builds one row from the properties if the list is still empty,
''' passes the list to draw3Dボタン, and raises _MyPainted. The control owns its stored font and
''' disposes it when the font is replaced or the control is disposed.
''' </summary>
Public Class My3Dパネル

    ''' <summary>
    ''' A handler may set IsNoDisp to True to skip all built-in drawing, in which case only
    ''' _MyPainted follows. It may also add rows to g3dList, and any added row stops the panel from
    ''' adding its own.
    ''' </summary>
    Public Event _MyPainting(ByVal sender As My3Dパネル, ByVal g As Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)
    Public Event _MyPainted(ByVal sender As My3Dパネル, ByVal g As Drawing.Graphics, ByVal g3dList As Collection)


    Private mText As String = ""
    Private mTextFont As System.Drawing.Font = Nothing
    Private mTextFontName As String = ""
    Private mTextFontSize As Single = Nothing
    Private mTextFontStyle As System.Drawing.FontStyle = Drawing.FontStyle.Regular
    Private mTextAlignment As en.文字列表示位置
    Private mToolTipText As String = ""

    Private mIsShape As en.PanelType
    Private mTextColor As System.Drawing.Color
    Private mFaceColor As System.Drawing.Color
    Private mBrightShadowColor As System.Drawing.Color
    Private mDarkShadowColor As System.Drawing.Color

    ''' <summary>
    ''' Only 浮上り keeps the top-left and bottom-right colors as assigned; myInvalidate swaps them for
    ''' every other value.
    ''' </summary>
    <System.ComponentModel.DefaultValue(0)> Public Property _Myパネル形状() As en.PanelType
        Get
            Return mIsShape
        End Get
        Set(ByVal Value As en.PanelType)
            mIsShape = Value
        End Set
    End Property
    <System.ComponentModel.DefaultValue("Myボタン")> Public Property _My文字列() As String
        Get
            Return mText
        End Get
        Set(ByVal Value As String)
            mText = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the control's own font object, not the one passed to the setter, and a
    ''' Nothing value is ignored.
    ''' </summary>
    Public Property _My文字列フォント() As System.Drawing.Font
        Get
            Return mTextFont
        End Get
        Set(ByVal Value As System.Drawing.Font)
            If Value IsNot Nothing Then
                ' The font is rebuilt only when none is stored yet, the name or size changes, the
                ' value is bold, or the value's style differs from the stored style.
                If (mTextFont Is Nothing) OrElse (mTextFontName <> Value.Name) OrElse (mTextFontSize <> Value.Size) OrElse (Value.Bold) OrElse _
                         ((mTextFontStyle <> Drawing.FontStyle.Regular) AndAlso (Not Value.Bold)) OrElse (mTextFontStyle <> Value.Style) Then
                    ' The replaced font belongs to this control, so it is disposed before the
                    ' field is overwritten.
                    If mTextFont IsNot Nothing Then mTextFont.Dispose()
                    mTextFontName = Value.Name
                    mTextFontSize = Value.Size
                    ' Only one style survives, checked in the order Bold, Italic, Strikeout,
                    ' Underline. For example, Bold plus Italic is stored as Bold alone.
                    mTextFontStyle = System.Drawing.FontStyle.Regular
                    If Value.Bold Then
                        mTextFontStyle = System.Drawing.FontStyle.Bold
                    ElseIf Value.Italic Then
                        mTextFontStyle = System.Drawing.FontStyle.Italic
                    ElseIf Value.Strikeout Then
                        mTextFontStyle = System.Drawing.FontStyle.Strikeout
                    ElseIf Value.Underline Then
                        mTextFontStyle = System.Drawing.FontStyle.Underline
                    End If
                    ' A new Font is built from the name, size and chosen style, so the caller
                    ' keeps ownership of Value.
                    mTextFont = New System.Drawing.Font(Value.Name, Value.Size, mTextFontStyle)
                End If
            End If
        End Set
    End Property
    Public Property _My文字表示位置() As en.文字列表示位置
        Get
            Return mTextAlignment
        End Get
        Set(ByVal Value As en.文字列表示位置)
            mTextAlignment = Value
        End Set
    End Property

    Public Property _My通常_文字色() As System.Drawing.Color
        Get
            Return mTextColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mTextColor = Value
        End Set
    End Property
    Public Property _My通常_表面色() As System.Drawing.Color
        Get
            Return mFaceColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFaceColor = Value
            ' This keeps the picture box background in step with the face color.
            PictureBox1.BackColor = Value
        End Set
    End Property

    Public Property _My通常_左上枠色() As System.Drawing.Color
        Get
            Return mBrightShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mBrightShadowColor = Value
        End Set
    End Property
    Public Property _My通常_右下枠色() As System.Drawing.Color
        Get
            Return mDarkShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mDarkShadowColor = Value
        End Set
    End Property
    Public Property _Myツールチップ() As String
        Get
            Return mToolTipText
        End Get
        Set(ByVal Value As String)
            ' For a non-empty value, the tip shows after 500 ms and stays up for a very long time.
            ' For an empty value, AutomaticDelay is set to 0 and SetToolTip is still called with
            ' the empty string.
            If Value <> "" Then
                mToolTipText = Value
                Me.ToolTip1.AutomaticDelay = 500
                Me.ToolTip1.AutoPopDelay = 50000000
            Else
                Me.ToolTip1.AutomaticDelay = 0
            End If
            Me.ToolTip1.SetToolTip(PictureBox1, Value)

        End Set
    End Property
    ''' <summary>
    ''' Refreshing the picture box raises its Paint event, which redraws through myInvalidate.
    ''' </summary>
    Public Overloads Overrides Sub Refresh()
        Me.PictureBox1.Refresh()
    End Sub

    Public Event _MyClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        RaiseEvent _MyClick(sender, e)
    End Sub

    Private Sub picturebox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' Assigning the property to itself re-runs its setter, so SetToolTip is applied again on
        ' each mouse entry.
        _Myツールチップ = _Myツールチップ

    End Sub

    Private Sub picturebox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        Me.ToolTip1.Hide(PictureBox1)
    End Sub

    Private Sub picturebox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        Call myInvalidate(e.Graphics)
    End Sub
    Private Sub myInvalidate(ByVal g As Drawing.Graphics)
        Dim textColor As System.Drawing.Color
        Dim faceColor As System.Drawing.Color
        Dim brightShadowColor As System.Drawing.Color
        Dim darkShadowColor As System.Drawing.Color
        Dim g3dData As xData.g3D_Data
        Dim g3dList As Collection

        Dim IsNoDisp As Boolean = False
        g3dList = New Collection
        RaiseEvent _MyPainting(Me, g, IsNoDisp, g3dList)

        If IsNoDisp = True Then
            RaiseEvent _MyPainted(Me, g, g3dList)
            Exit Sub
        End If


        ' Empty colors are replaced by defaults that are written back to the fields, so the
        ' getters return those defaults after the first paint.
        If mFaceColor.Equals(System.Drawing.Color.Empty) Then mFaceColor = Color.White
        If mBrightShadowColor.Equals(System.Drawing.Color.Empty) Then mBrightShadowColor = Color.FromArgb(230, 230, 230)
        If mDarkShadowColor.Equals(System.Drawing.Color.Empty) Then mDarkShadowColor = Color.FromArgb(160, 160, 160)
        If mTextColor.Equals(System.Drawing.Color.Empty) Then mTextColor = Color.Black
        ' With no stored font, the cached name, size (0) and style are reset before they are
        ' passed to drawフォント作成.
        If mTextFont Is Nothing Then
            mTextFontName = ""
            mTextFontSize = Nothing
            mTextFontStyle = Drawing.FontStyle.Regular
        End If

        textColor = mTextColor

        faceColor = mFaceColor
        ' When the shape is not 浮上り, the bright and dark colors swap places, reversing which edges
        ' are lit.
        If mIsShape = en.PanelType.浮上り Then
            brightShadowColor = mBrightShadowColor
            darkShadowColor = mDarkShadowColor
        Else
            brightShadowColor = mDarkShadowColor
            darkShadowColor = mBrightShadowColor

        End If


        '-----------------------------
        'g3dから取得した場合 グリッド設定１行分
        g3dData.文字フォント = Nothing
        ' A row is built from the properties only when no handler supplied rows. The text X
        ' position is 0, and the alignment is cast to the xData enum.
        If g3dList.Count = 0 Then
            g3dData.文字列 = mText
            g3dData.文字表示位置 = CType(mTextAlignment, xData.eVal_g3d表示位置)
            g3dData.文字表示X座標 = 0
            ' A new font is created on every paint and released once drawing finishes.
            g3dData.文字フォント = fc.gグラフィック関係.drawフォント作成(mTextFontName, mTextFontSize, mTextFontStyle)
            g3dData.文字色 = textColor
            g3dData.表面色 = faceColor
            g3dData.明影色 = brightShadowColor
            g3dData.暗影色 = darkShadowColor
            g3dList.Add(g3dData)
        End If

        ' The right and bottom coordinates are Width-1 and Height-1, so the outermost pixels stay
        ' inside the picture box.
        fc.gグラフィック関係.draw3Dボタン(g, 0, 0, Me.PictureBox1.Width - 1, Me.PictureBox1.Height - 1, g3dList, True)
        ' The font is set only when this method built the row itself, so fonts in handler-supplied
        ' rows are left to the handler.
        If g3dData.文字フォント IsNot Nothing Then g3dData.文字フォント.Dispose()

        RaiseEvent _MyPainted(Me, g, g3dList)
    End Sub

    Private Sub My3Dパネル_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' This releases the font created by the _My文字列フォント setter.
        If mTextFont IsNot Nothing Then mTextFont.Dispose()
        mTextFont = Nothing
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mToolTipText = _Myツールチップ

    End Sub

End Class
