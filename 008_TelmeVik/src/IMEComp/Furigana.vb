Namespace IMEComp
''' <summary>
''' Watches one text box and raises Converted with the reading of what was entered. There is no IME
''' to ask here, so the reading is taken from the text the box shows: the kana of each insertion,
''' katakana turned to hiragana. Insertions with no kana (kanji, digits) give no reading. Only what
''' is entered while a key is down in the box (typed or pasted) counts, as an IME gives readings for
''' typing only; text the program sets, as when a record is shown, gives none.
''' </summary>
Public Class Furigana
    Public Event Converted(ByVal sender As Object, ByVal e As ConvertedEventArgs)

    Private WithEvents mTarget As System.Windows.Forms.Control
    Private mOldText As String
    Private mIsKeyDown As Boolean

    Public Sub New(ByVal target As System.Windows.Forms.Control)
        mTarget = target
        mOldText = target.Text
    End Sub

    Private Sub mTarget_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mTarget.TextChanged
        Dim yomi As String = Reading(Inserted(mOldText, mTarget.Text))
        mOldText = mTarget.Text
        If mIsKeyDown AndAlso yomi <> "" Then RaiseEvent Converted(Me, New ConvertedEventArgs(yomi, yomi.Length = 1, yomi.Length))
    End Sub

    Private Sub mTarget_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mTarget.KeyDown
        mIsKeyDown = True
    End Sub

    Private Sub mTarget_KeyUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles mTarget.KeyUp, mTarget.LostFocus
        mIsKeyDown = False
    End Sub

    ''' <summary>
    ''' The part of newText that is not in oldText, found between their common start and end.
    ''' </summary>
    Private Shared Function Inserted(ByVal oldText As String, ByVal newText As String) As String
        Dim p As Integer = 0
        Do While p < oldText.Length AndAlso p < newText.Length AndAlso oldText(p) = newText(p)
            p += 1
        Loop
        Dim s As Integer = 0
        Do While s < oldText.Length - p AndAlso s < newText.Length - p AndAlso oldText(oldText.Length - 1 - s) = newText(newText.Length - 1 - s)
            s += 1
        Loop
        Return newText.Substring(p, newText.Length - p - s)
    End Function

    ''' <summary>
    ''' Keeps hiragana, katakana (as hiragana), half-width katakana (widened first) and the long
    ''' vowel mark; everything else is dropped.
    ''' </summary>
    Private Shared Function Reading(ByVal s As String) As String
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In StrConv(s, VbStrConv.Wide, &H411)
            If c >= "ぁ"c AndAlso c <= "ゖ"c OrElse c = "ー"c Then
                sb.Append(c)
            ElseIf c >= "ァ"c AndAlso c <= "ヶ"c Then
                sb.Append(ChrW(AscW(c) - &H60))
            End If
        Next
        Return sb.ToString
    End Function
End Class
End Namespace
