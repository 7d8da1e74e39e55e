' Displays one care record as a clickable row of date, category, content, reporter and
' service-type controls. A Click on any child counts only after a MouseDown on a child; it then
' raises _MyClicking, paints the row yellow, sets IsClicking and raises _MyClick with the row
' itself. While IsClicking is False, hovering paints the row AliceBlue and leaving paints it
' white. The shadowing BackColor property paints every child control at once, and FontHeight is
' measured once in the constructor.
Imports TelmeVik.Data_ケア記録

Public Class ケア記録行表示Ctl

    Public mデータ As Iデータ_ケア記録
    Public Event _MyClicking(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event _MyClick(ByVal sender As Object, ByVal e As System.EventArgs, ByVal ctl As ケア記録行表示Ctl)

    ''' <summary>
    ''' Once set by a click, hover and leave stop changing the color; this class never resets it, so
    ''' outside code must.
    ''' </summary>
    Public IsClicking As Boolean = False
    Public IsMouseDown As Boolean = False

    Public FontHeight As Integer


    Public ReadOnly Property _p選択行_色() As System.Drawing.Color
        Get
            Return Drawing.Color.FromArgb(255, 246, 143)
        End Get
    End Property

    Private Sub Controls_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl記録日時.MouseDown, lbl分類.MouseDown, rtxt内容.MouseDown, lbl報告者.MouseDown, lblサービス種類.MouseDown
        IsMouseDown = True

    End Sub
    Private Sub rtxt内容_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtxt内容.Click, lbl記録日時.Click, lbl分類.Click, lbl報告者.Click, lblサービス種類.Click

        ' The flag is copied and then cleared, so each MouseDown permits only one Click to go
        ' through.
        Dim mouseDown確認 As Boolean = IsMouseDown
        IsMouseDown = False
        If mouseDown確認 = False Then
            Exit Sub
        End If


        ' Listeners get _MyClicking before this row is highlighted and marked, and _MyClick only
        ' afterwards.
        RaiseEvent _MyClicking(sender, e)
        BackColor = _p選択行_色
        IsClicking = True
        RaiseEvent _MyClick(sender, e, Me)

    End Sub

    Private Sub rtxt内容_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtxt内容.GotFocus
        ' Sends focus to txtDummy so the rich text box does not keep focus.
        txtDummy.Focus()
    End Sub

    Private mBackColor As System.Drawing.Color = Color.White

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        BackColor = Color.White
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        rtxt内容.Text = "1" & vbCrLf & "2"
        FontHeight = rtxt内容.GetPositionFromCharIndex(rtxt内容.GetFirstCharIndexFromLine(1)).Y - rtxt内容.GetPositionFromCharIndex(rtxt内容.GetFirstCharIndexFromLine(0)).Y
        rtxt内容.Text = ""
        ' Mono's RichTextBox gives every character the position 0,0: the line height is then the font's (a row of height 0 is never shown).
        If FontHeight <= 0 Then FontHeight = rtxt内容.Font.Height

    End Sub

    Private Sub Controls_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseHover, rtxt内容.MouseHover, lbl分類.MouseHover, lbl記録日時.MouseHover, lbl報告者.MouseHover, lblサービス種類.MouseHover


        If IsClicking = False Then
            BackColor = Color.AliceBlue

        End If

        Cursor = Cursors.Hand
        rtxt内容.Cursor = Cursors.Hand
    End Sub

    Private Sub Controls_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave, rtxt内容.MouseLeave, lbl記録日時.MouseLeave, lbl分類.MouseLeave, lbl報告者.MouseLeave, lblサービス種類.MouseLeave
        If IsClicking = False Then
            BackColor = Color.White

        End If
    End Sub

    ''' <summary>
    ''' Shadows the base property: the setter paints all six children and stores the color, and the
    ''' getter returns that stored color.
    ''' </summary>
    Public Overloads Property BackColor() As System.Drawing.Color
        Get
            Return mBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            lbl記録日時.BackColor = value
            lbl分類.BackColor = value
            rtxt内容.BackColor = value
            lblサービス種類.BackColor = value
            lbl報告者.BackColor = value
            MyImage1.BackColor = value
            mBackColor = value
        End Set
    End Property


    Public Sub ShowDataToScreen(ByVal Iデータ_ケア記録 As Iデータ_ケア記録, ByVal arg画面上で指定している職種 As String)


        With Me
            .lbl記録日時.Text = Iデータ_ケア記録.GetString記録日時
            .lbl分類.Text = Iデータ_ケア記録.GetString分類
            ' Splitting on vbCr and rejoining with no separator drops only the CR characters, so
            ' "A" & vbCrLf & "B" becomes "A" & vbLf & "B". Text is appended, so a second call adds
            ' to what is already shown.
            Dim cnt内容() As String = Split(Iデータ_ケア記録.GetString内容, vbCr)
            Dim i As Integer
            For i = 0 To cnt内容.Length - 1
                .rtxt内容.Text &= cnt内容(i)
            Next
            .lbl報告者.Text = Iデータ_ケア記録.GetString記録者

            ' An empty string skips the lookup. Otherwise "a,b" becomes the short name of a, a
            ' newline, then the short name of b, with no newline after the last one.
            If Iデータ_ケア記録.Getサービス種類 <> "" Then
                Dim cntSvs() As String = Split(Iデータ_ケア記録.Getサービス種類, ",")
                Dim j As Integer
                For j = 0 To cntSvs.Length - 1

                    .lblサービス種類.Text &= KaigoSeriveTypeInfos.getサービス種類情報(cntSvs(j)).短縮名称
                    If j < cntSvs.Length - 1 Then
                        .lblサービス種類.Text &= Environment.NewLine
                    End If

                Next

            End If

        End With

    End Sub

End Class
