' Shows a grid of red symbol labels laid over the buttons in Panel1, lets a click cycle each label
' through a symbol set chosen by report kind, and turns the marks into a slash-separated string
' and back. The constructor builds lbl_List, whose order is the slot order every other method
' relies on, and then loads the default symbol set. getLabelIndexByDate maps a date onto a slot of
' the month of _Myデフォルト年月 so that SetbyDate can write to one label. Data2Screen and Screen2Data
' pass all labels back and forth in lbl_List order.
Imports TelmeVik.FC.d日付関係
Imports TelmeVik.fc.gグラフィック関係

Public Class My訪問看護報告書_訪問日

    Public Enum en訪問看護報告書区分
        介護
        医療
        精神
    End Enum
    Public p区分 As en訪問看護報告書区分
    ''' <summary>
    ''' Symbols a click cycles through, in order; every set starts with the empty string, so cycling
    ''' brings a label back to blank.
    ''' </summary>
    Private m記号リスト As List(Of String)

    ''' <summary>
    ''' One label per matching button, in Panel1.Controls order; position i is calendar slot i + 1
    ''' in getLabelIndexByDate and field i + 1 in Data2Screen.
    ''' </summary>
    Public lbl_List As New List(Of Label)

    ''' <summary>
    ''' Raised before a symbol list is built; a handler sets the ByRef flag to True to select the
    ''' longer 医療 and 精神 symbol sets.
    ''' </summary>
    Public Event _IsH26年度新様式(ByVal sender As Object, ByRef isH26年度新様式 As Boolean)

    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        Dim mb As MyButton

        For Each mCont As Object In MyBase.Panel1.Controls
            mb = TryCast(mCont, MyButton)
            If mb Is Nothing Then Continue For
            ' Each button whose name contains "MyButton" is disabled and gets a transparent label
            ' sized to it inside its PictureBox1; that label's Click goes to lbl_Click.
            If InStr(mb.Name, "MyButton") > 0 Then
                With mb
                    .Enabled = False

                    Dim mLabel As New Label
                    .PictureBox1.Controls.Add(mLabel)
                    mLabel.Text = ""
                    mLabel.Font = fc.gグラフィック関係.drawフォント作成("ＭＳ ゴシック", 13, True)
                    AddHandler mLabel.Click, AddressOf lbl_Click
                    mLabel.ForeColor = Color.Red
                    mLabel.BackColor = Color.Transparent
                    mLabel.Height = .Height
                    mLabel.Width = .Width + 2
                    mLabel.Top = .PictureBox1.Top
                    mLabel.Left = .PictureBox1.Left - 2
                    Me.lbl_List.Add(mLabel)
                End With
            End If
        Next

        '初回
        If m記号リスト Is Nothing OrElse 0 = m記号リスト.Count Then
            m_SetLabelList()
        End If

    End Sub
    Private mIsチェックのみ As Boolean
    Public Property _Isチェックのみ As Boolean
        Set(ByVal value As Boolean)
            mIsチェックのみ = value
        End Set
        Get
            Return mIsチェックのみ
        End Get
    End Property

    ''' <summary>
    ''' Rebuilds m記号リスト from scratch for the given kind and records the kind in p区分; label texts are
    ''' left as they are, so a symbol outside the new set turns blank on its next click.
    ''' </summary>
    Public Sub m_SetLabelList(Optional ByVal i区分 As en訪問看護報告書区分 = en訪問看護報告書区分.介護)

        Dim mis以前様式 As Boolean = False
        RaiseEvent _IsH26年度新様式(Me, mis以前様式)
        m記号リスト = New List(Of String)

        Select Case i区分
            Case en訪問看護報告書区分.介護
                m記号リスト.AddRange(New String() {"", "○", "△", "×"})
            Case en訪問看護報告書区分.医療
                If mis以前様式 Then
                    m記号リスト.AddRange(New String() {"", "○", "◎", "□", "△"})
                Else
                    m記号リスト.AddRange(New String() {"", "○", "◎", "□"})
                End If
            Case en訪問看護報告書区分.精神
                If mis以前様式 Then
                    m記号リスト.AddRange(New String() {"", "○", "◎", "□", "△", "✔"})
                Else
                    m記号リスト.AddRange(New String() {"", "○", "△", "◎"})
                End If
        End Select

        p区分 = i区分
    End Sub

    Private Sub lbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mLbl As Label = TryCast(sender, Label)
        Dim mNext記号 As String = ""
        Dim i As Integer
        ' Check-only mode toggles between blank and ○; any other text leaves mNext記号 blank, so
        ' that label is cleared.
        If Me.mIsチェックのみ Then
            Select Case mLbl.Text
                Case "○"
                    mNext記号 = ""
                Case ""
                    mNext記号 = "○"
            End Select
        Else

            ' Finds the current text and takes the next entry, wrapping from the last entry to
            ' index 0: in the 介護 set, × at index 3 becomes blank. Text that is not in the list
            ' leaves mNext記号 blank.
            For i = 0 To m記号リスト.Count - 1
                If m記号リスト(i) = mLbl.Text Then
                    Select Case i
                        Case m記号リスト.Count - 1 : mNext記号 = m記号リスト(0)
                        Case Else : mNext記号 = m記号リスト(i + 1)
                    End Select
                End If
            Next
        End If
        mLbl.Text = mNext記号
        ' Raised after every click, even when the text ends up unchanged.
        RaiseEvent _Mycahnge(sender, e)
    End Sub

    ''' <summary>
    ''' True when no label has text, and also when lbl_List is empty.
    ''' </summary>
    Public Function f_IsLblEmpty() As Boolean
        Dim mLabel As Label
        For Each mLabel In Me.lbl_List
            If "" <> mLabel.Text Then Return False
        Next
        Return True
    End Function

#Region "_Mycahnge"
    Public Event _Mycahnge(ByVal sender As Object, ByVal e As System.EventArgs)
#End Region


    Overridable Sub ClearData()
        For Each lbl As Label In Me.lbl_List
            lbl.Text = ""
        Next
    End Sub

    Overridable Sub Data2Screen(ByVal DataString As String)
        Dim mList() As String = Split(DataString, "/")
        ' Pads or trims the array to 43 entries, so the loop below can read up to index 42 without
        ' going out of range on a short string.
        ReDim Preserve mList(42)
        For i As Integer = 0 To Me.lbl_List.Count - 1
            ' Entry 0 is skipped because Screen2Data starts the string with a slash: "/○//△"
            ' splits into "", "○", "", "△", which gives labels 0 to 2 the texts ○, blank and △.
            Me.lbl_List(i).Text = mList(i + 1)
        Next
    End Sub

    ''' <summary>
    ''' Puts a slash before every label text, so labels ○, blank and △ give "/○//△", and no labels
    ''' give an empty string.
    ''' </summary>
    Overridable Function Screen2Data() As String
        Dim mAry(Me.lbl_List.Count - 1) As String
        For i As Integer = 0 To mAry.Length - 1
            mAry(i) = Me.lbl_List(i).Text
        Next

        Dim mData As String = ""
        For Each Str As String In mAry
            mData &= "/" & Str
        Next
        Return mData
    End Function

    Public Sub SetbyDate(ByVal SetDate As Date, ByVal value As String)
        Dim mIndex As Integer = Me.getLabelIndexByDate(SetDate)
        ' An index of 0 means the date matched no slot; otherwise slot n maps to lbl_List(n - 1).
        If mIndex = 0 Then Exit Sub
        Me.lbl_List(mIndex - 1).Text = value
    End Sub

    ''' <summary>
    ''' Works like SetbyDate but writes only into a blank label.
    ''' </summary>
    Public Sub SetbyDate上書きしない(ByVal SetDate As Date, ByVal value As String)
        Dim mIndex As Integer = Me.getLabelIndexByDate(SetDate)
        If mIndex = 0 Then Exit Sub
        If Me.lbl_List(mIndex - 1).Text = "" Then
            Me.lbl_List(mIndex - 1).Text = value
        End If
    End Sub

    ''' <summary>
    ''' Numbers slots 1 to 42 for the month of _Myデフォルト年月 and returns the slot whose number equals
    ''' 日付D_Int(SetDate), or 0 when no slot matches.
    ''' </summary>
    Public Function getLabelIndexByDate(ByVal SetDate As Date) As Integer
        Dim mList(42) As Integer

        Dim mTopWeekDay As Integer = fc.d日付関係.曜日_Index(fc.d日付関係.月初(_Myデフォルト年月), True)
        Dim mLastDate As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.月末(_Myデフォルト年月))

        For i As Integer = 1 To mTopWeekDay - 1
            mList(i) = 0
        Next

        Dim mCou As Integer = 1
        ' Numbers mLastDate slots in a row, starting at mTopWeekDay. With mTopWeekDay 3 and
        ' mLastDate 30, slots 3 to 32 hold 1 to 30, so a value of 5 returns slot 7 and SetbyDate
        ' writes to lbl_List(6).
        For i As Integer = mTopWeekDay To mTopWeekDay + mLastDate - 1
            mList(i) = mCou
            mCou += 1
        Next

        For i As Integer = mTopWeekDay + 1 + mLastDate To 42
            mList(i) = 0
        Next

        Dim mIndex As Integer = 0
        Dim mRetIndex As Integer
        ' Only the number is compared, not the month of SetDate; with no Exit For, the last
        ' matching slot is the one returned.
        For Each mDate As Integer In mList
            If mDate = fc.d日付関係.日付D_Int(SetDate) Then
                mRetIndex = mIndex
            End If
            mIndex += 1
        Next
        Return mRetIndex
    End Function

End Class
