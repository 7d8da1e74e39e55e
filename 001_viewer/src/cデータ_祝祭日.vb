''' <summary>
''' Keeps a holiday calendar in two parallel 1-based arrays: mHoliday holds the dates and mComment
''' holds their names, with slot 0 left unused. LoadData reads rows from M_登録情報_祝祭日 in date order,
''' optionally limited to one year. It then calls initialYear for the current year and the next
''' year. initialYear appends a built-in list for that year only when the loaded rows contain none,
''' and passes each added day to SaveData. IsHoliday is a linear scan over mHoliday.
''' </summary>
Public Class cデータ_祝祭日
    Private mIsFirst As Boolean = True
    Private mKey As String

    Public mNow As Date
    ''' <summary>
    ''' Starts with only the unused slot 0, so UBound equals the number of stored holidays in every
    ''' loop that starts at 1.
    ''' </summary>
    Private mHoliday(0) As Date
    Private mComment(0) As String

    Public Function key() As String
        Return Me.mKey
    End Function

    ''' <summary>
    ''' nen = 0 applies no year filter. Any other value restricts the query to the dates between the
    ''' first and last day of that year.
    ''' </summary>
    Public Sub LoadData(Optional ByVal nen As Integer = 0)
        Dim intc As Integer
        intc = 0
        With fc.AdoObj_FCV2_Seq
            Dim where As String
            If nen = 0 Then
                where = mAdo.AdoMakeSqlWhere("", True)
            Else
                where = String.Format("{0} [年月日] Between '{1}' And '{2}'", mAdo.AdoMakeSqlWhere("", False), DateSerial(nen, 1, 1), DateSerial(nen, 12, 31))
            End If
            Dim sql As String = String.Format("select * from [{0}] {1} Order by [年月日]", _
                                              "M_登録情報_祝祭日", where)
            .GetRs(sql)
            If .EOF = False Then
                Do


                    ' The arrays grow in blocks of 100 when they are full. For the first row, intc
                    ' = 0 equals UBound 0, so both arrays become size 100 and the row goes to
                    ' index 1.
                    If intc = UBound(mHoliday) Then
                        ReDim Preserve mHoliday(intc + 100)
                        ReDim Preserve mComment(intc + 100)
                    End If


                    intc += 1
                    mHoliday(intc) = .GetDate("年月日")
                    mComment(intc) = .GetString("コメント")

                    .MoveNext()
                    If .EOF Then Exit Do
                Loop
                ' Trimming to intc makes UBound equal the number of rows read, which initialYear
                ' and IsHoliday depend on.
                ReDim Preserve mHoliday(intc)
                ReDim Preserve mComment(intc)
            End If
        End With

        ' The years come from the system clock, so the defaults depend on the current date rather
        ' than on nen.
        Me.initialYear(Year(System.DateTime.Today))
        Me.initialYear(Year(System.DateTime.Today) + 1)
    End Sub

    Private Sub initialYear(ByVal yyyy As Integer)
        Dim count As Integer
        Dim saveday() As String = New String() {}
        Dim saveMeisyo() As String = New String() {}

        ReDim saveday(0)
        ReDim saveMeisyo(0)
        Dim isAdd As Boolean
        '1件でもこの年の祝日があればデフォルトは追加しない
        For i As Integer = 1 To UBound(mHoliday)
            If Year(mHoliday(i)) = yyyy Then
                Return
            End If
        Next

        ' Defaults exist only for the four years listed. Any other year leaves isAdd False and
        ' returns without adding anything.
        Select Case yyyy
            Case 2005
                ' The leading comma makes element 0 empty, so each day lines up by 1-based index
                ' with its name in saveMeisyo.
                saveday = Split(",1/1,1/10,2/11,3/20,4/29,5/3,5/4,5/5,7/18,9/19,9/23,10/10,11/3,11/23,12/23", ",", , CompareMethod.Binary)
                saveMeisyo = Split(",元旦,成人の日,建国記念の日,春分の日,みどりの日,憲法記念日,国民の休日,こどもの日,海の日,敬老の日,秋分の日,体育の日,文化の日,勤労感謝の日,天皇誕生日", ",", , CompareMethod.Binary)
                isAdd = True
            Case 2006
                saveday = Split(",1/1,1/2,1/9,2/11,3/21,4/29,5/3,5/4,5/5,7/17,9/18,9/23,10/9,11/3,11/23,12/23", ",", , CompareMethod.Binary)
                saveMeisyo = Split(",元旦,振替休日,成人の日,建国記念の日,春分の日,みどりの日,憲法記念日,国民の休日,こどもの日,海の日,敬老の日,秋分の日,体育の日,文化の日,勤労感謝の日,天皇誕生日", ",", , CompareMethod.Binary)
                isAdd = True
            Case 2007
                saveday = Split(",1/1,1/8,2/11,2/12,3/21,4/29,4/30,5/3,5/4,5/5,7/16,9/17,9/23,9/24,10/8,11/3,11/23,12/23,12/24", ",", , CompareMethod.Binary)
                saveMeisyo = Split(",元旦,成人の日,建国記念の日,振替休日,春分の日,昭和の日,振替休日,憲法記念日,みどりの日,こどもの日,海の日,敬老の日,秋分の日,振替休日,体育の日,文化の日,勤労感謝の日,天皇誕生日,振替休日", ",", , CompareMethod.Binary)
                isAdd = True
            Case 2008
                saveday = Split(",1/1,1/14,2/11,3/20,4/29,5/3,5/4,5/5,5/6,7/21,9/15,9/23,10/13,11/3,11/23,11/24,12/23", ",", , CompareMethod.Binary)
                saveMeisyo = Split(",元旦,成人の日,建国記念の日,春分の日,昭和の日,憲法記念日,みどりの日,こどもの日,振替休日,海の日,敬老の日,秋分の日,体育の日,文化の日,勤労感謝の日,振替休日,天皇誕生日", ",", , CompareMethod.Binary)
                isAdd = True

        End Select
        If isAdd = False Then Return
        ' Worked example: with 10 holidays already stored and a 15-entry list, count is 10,
        ' mHoliday is resized to 25, and the new days fill indexes 11 to 25.
        count = UBound(mHoliday)
        ReDim Preserve mHoliday(count + UBound(saveday))
        For i As Integer = 1 To UBound(saveday)
            ' The "yyyy/m/d" string is implicitly converted to Date when it is stored.
            mHoliday(count + i) = yyyy & "/" & saveday(i)
        Next
        ReDim Preserve mComment(UBound(mHoliday))
        For i As Integer = 1 To UBound(saveMeisyo)
            mComment(count + i) = saveMeisyo(i)
        Next
        For i As Integer = 1 To UBound(saveday)
            Me.SaveData(yyyy & "/" & saveday(i), saveMeisyo(i), True)
        Next
    End Sub

    ''' <summary>
    ''' Date.Equals compares the full value including the time, so d matches only if its time of day
    ''' equals that of the stored entry.
    ''' </summary>
    Public Function IsHoliday(ByVal d As Date) As Boolean
        For i As Integer = 1 To UBound(mHoliday)
            If d.Equals(mHoliday(i)) Then
                Return True
            End If
        Next

        Return False
    End Function

    Public Sub SaveData(ByVal key As Date, ByVal comment As String, Optional ByVal isNew As Boolean = False)

    End Sub

End Class
