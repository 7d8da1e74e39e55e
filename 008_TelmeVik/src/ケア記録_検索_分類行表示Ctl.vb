''' <summary>
''' A search-screen row for one care-record category: a label shows the display text, the DB
''' category name is kept in 分類, and three radio buttons (すべて, メモあり, 非表示) pick a filter that callers
''' read and write as 0, 1 or 2 through CheckedRadioBtn.
''' </summary>
Public Class ケア記録_検索_分類行表示Ctl


    ''' <param name="IsVisible_すべて">1:表示、0:非表示</param>
    ''' <param name="IsVisible_メモあり">1:表示、0:非表示</param>
    ''' <param name="IsVislble_非表示">1:表示、0:非表示</param>
    ''' <param name="分類表示">Control上で表示したい分類言の文字列</param>
    ''' <param name="分類内部">DB中の分類名</param>
    Public Sub New(ByVal IsVisible_すべて As Integer, _
                  ByVal IsVisible_メモあり As Integer, _
                  ByVal IsVislble_非表示 As Integer, _
                  Optional ByVal 分類表示 As String = "", Optional ByVal 分類内部 As String = "", _
                  Optional ByVal チェック位置 As Integer = 0, Optional ByVal コントロール名 As String = "")

        InitializeComponent()

        ' Only the value 1 shows and enables a button; any other value hides and disables it.
        If IsVisible_すべて = 1 Then

            rbすべて.Visible = True
            rbすべて.Enabled = True
        Else
            rbすべて.Visible = False
            rbすべて.Enabled = False

        End If

        If IsVisible_メモあり = 1 Then

            rbメモあり.Visible = True
            rbメモあり.Enabled = True

        Else
            rbメモあり.Visible = False
            rbメモあり.Enabled = False

        End If

        If IsVislble_非表示 = 1 Then

            rb非表示.Visible = True
            rb非表示.Enabled = True

        Else
            rb非表示.Visible = False
            rb非表示.Enabled = False


        End If

        lbl分類.Text = 分類表示
        ' The text shown in lbl分類 and the DB name in 分類 are separate values, so they can differ.
        Me.分類 = 分類内部

        ' Applied after the visibility steps; a default of 0 checks rbすべて even when that button
        ' was just hidden.
        Me.CheckedRadioBtn = チェック位置

        Me.Name = コントロール名
    End Sub

    Public Property 分類 As String



    Public Property CheckedRadioBtn() As Integer
        Get
            ' The getter returns 2 whenever neither of the first two buttons is checked, including
            ' when no button is checked.
            If rbすべて.Checked Then
                Return 0

            ElseIf rbメモあり.Checked Then
                Return 1

            Else
                Return 2

            End If

        End Get
        Set(ByVal value As Integer)
            ' Any value other than 0 or 1, such as -1 or 5, checks rb非表示.
            If value = 0 Then
                rbすべて.Checked = True

            ElseIf value = 1 Then
                rbメモあり.Checked = True

            Else
                rb非表示.Checked = True

            End If

        End Set
    End Property
End Class
