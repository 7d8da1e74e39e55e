''' <summary>
''' Keeps an in-memory list of public holidays and their names, loaded from the M_登録情報_祝祭日 table and
''' topped up from built-in tables for 2005–2016. mHoliday and mComment are parallel 1-based arrays.
''' LoadData refills them from the database, and initialYear appends a built-in year only when no
''' date of that year is present, also writing it to the table through SaveData. IsHoliday and
''' GetHolidayName scan the arrays linearly, while SaveData changes only the table, so the arrays
''' show its changes after the next LoadData.
''' </summary>
Public Class cデータ_祝祭日
        Private mIsFirst As Boolean = True
        Private mKey As String
        Public mNow As Date
        ''' <summary>
        ''' Slot 0 is never used; entries run from 1 to UBound, and mComment(i) names mHoliday(i).
        ''' </summary>
        Private mHoliday(0) As Date
        Private mComment(0) As String

    Public Function key() As String
            Return mKey
    End Function

    ''' <summary>
    ''' nen = 0 loads every row; any other value loads only that year. The built-in years (only nen
    ''' itself when nen is not 0) are added afterwards.
    ''' </summary>
    Public Sub LoadData(Optional ByVal nen As Integer = 0, Optional ByVal adoObj As cAdo = Nothing)
        Dim newC As Integer = 0 '追加データのカウンター
        If (adoObj Is Nothing) Then
            adoObj = (AdoObj_Seq)
        End If
        Dim WHERE_Str As String
        If (nen = 0) Then
            WHERE_Str = AdoMakeSqlWhere("", True)
        Else
            WHERE_Str = String.Format("{0} [年月日] Between '{1}' And '{2}'", AdoMakeSqlWhere("", False), DateSerial(nen, 1, 1), DateSerial(nen, 12, 31))
        End If
        adoObj.GetRs(String.Format("select * from [{0}] {1} Order by [年月日]", "M_登録情報_祝祭日", WHERE_Str))

        '2017/5/10 Holiday Added あらたにデータ用の変数を設けVB側で配列を広げるようにする
        Dim Date_buf As New List(Of Date)
        Dim StrBuf As New List(Of String)
        '--------------------------
        If adoObj.EOF = False Then
            Do Until adoObj.EOF
                Date_buf.Add(adoObj.GetDate("年月日"))
                StrBuf.Add(adoObj.GetString("コメント"))
                adoObj.MoveNext()
            Loop
            ' Reached only when rows came back, so an empty result leaves the arrays as they were.
            ' Otherwise they are resized to the row count, dropping earlier entries, and filled
            ' from index 1 in date order.
            ReDim Preserve mHoliday(Date_buf.Count)
            ReDim Preserve mComment(Date_buf.Count)

            For newC = 1 To Date_buf.Count
                mHoliday(newC) = Date_buf(newC - 1)
                mComment(newC) = StrBuf(newC - 1)
            Next newC
        End If

        Dim 当年 As Integer = d日付関係.西暦Y_Int(d日付関係.当日())
        ' Only 2005–2016 have tables, so the current and next year add nothing outside that range.
        ' A repeated year, such as 当年 = 2015, does no harm: the second initialYear call finds 2015
        ' already present and exits.
        For Each yyyy As Integer In New Integer() {当年, 当年 + 1, 2013, 2014, 2015, 2016}
            If nen = 0 OrElse nen = yyyy Then initialYear(yyyy)
        Next
    End Sub

    Private Sub initialYear(ByVal yyyy As Integer)
        Dim i As Integer
        Dim nBuf As Integer
        Dim dBuf() As String
        Dim buf() As String
        ReDim dBuf(0)
        ReDim buf(0)
        '2017/5/10 Holiday
        For i = 1 To UBound(mHoliday, 1)
            ' Any date of yyyy already in the array, whether from the database or an earlier call,
            ' leaves that year untouched, so stored holidays take precedence over the table.
            If d日付関係.西暦Y_Int(mHoliday(i)) = yyyy Then
                '年の物が存在すれば、それ以降の処理は行わない
                Exit Sub
            End If
        Next i
        '------------------------------------------------------------------------
        Dim kyoukaComplete As Boolean
        Select Case yyyy
            Case 2005
                ' Both strings start with a comma, so Split leaves element 0 empty and entries run
                ' from 1, matching the arrays. The i-th date and the i-th name belong together, so
                ' the two lists need the same count.
                dBuf = Split(",1/1,1/10,2/11,3/20,4/29,5/3,5/4,5/5,7/18,9/19,9/23,10/10,11/3,11/23,12/23", ",")
                buf = Split(",元旦,成人の日,建国記念の日,春分の日,みどりの日,憲法記念日,国民の休日,こどもの日,海の日,敬老の日,秋分の日,体育の日,文化の日,勤労感謝の日,天皇誕生日", ",")
                kyoukaComplete = True
            Case 2006
                dBuf = Split(",1/1,1/2,1/9,2/11,3/21,4/29,5/3,5/4,5/5,7/17,9/18,9/23,10/9,11/3,11/23,12/23", ",")
                buf = Split(",元旦,振替休日,成人の日,建国記念の日,春分の日,みどりの日,憲法記念日,国民の休日,こどもの日,海の日,敬老の日,秋分の日,体育の日,文化の日,勤労感謝の日,天皇誕生日", ",")
                kyoukaComplete = True
            Case 2007
                dBuf = Split(",1/1,1/8,2/11,2/12,3/21,4/29,4/30,5/3,5/4,5/5,7/16,9/17,9/23,9/24,10/8,11/3,11/23,12/23,12/24", ",")
                buf = Split(",元旦,成人の日,建国記念の日,振替休日,春分の日,昭和の日,振替休日,憲法記念日,みどりの日,こどもの日,海の日,敬老の日,秋分の日,振替休日,体育の日,文化の日,勤労感謝の日,天皇誕生日,振替休日", ",")
                kyoukaComplete = True
            Case 2008
                dBuf = Split(",1/1,1/14,2/11,3/20,4/29,5/3,5/4,5/5,5/6,7/21,9/15,9/23,10/13,11/3,11/23,11/24,12/23", ",")
                buf = Split(",元旦,成人の日,建国記念の日,春分の日,昭和の日,憲法記念日,みどりの日,こどもの日,振替休日,海の日,敬老の日,秋分の日,体育の日,文化の日,勤労感謝の日,振替休日,天皇誕生日", ",")
                kyoukaComplete = True
            Case 2009
                dBuf = Split(",1/1,1/12,2/11,3/20,4/29,5/3,5/4,5/5,5/6,7/20,9/21,9/22,9/23,10/12,11/3,11/23,12/23", ",")
                buf = Split(",元旦,成人の日,建国記念の日,春分の日,昭和の日,憲法記念日,みどりの日,こどもの日,振替休日,海の日,敬老の日,国民の休日,秋分の日,体育の日,文化の日,勤労感謝の日,天皇誕生日", ",")
                kyoukaComplete = True
            Case 2010
                dBuf = Split(",1/1,1/11,2/11,3/21,3/22,4/29,5/3,5/4,5/5,7/19,9/20,9/23,10/11,11/3,11/23,12/23", ",")
                buf = Split(",元旦,成人の日,建国記念の日,春分の日,振替休日,昭和の日,憲法記念日,みどりの日,こどもの日,海の日,敬老の日,秋分の日,体育の日,文化の日,勤労感謝の日,天皇誕生日", ",")
                kyoukaComplete = True
                '2017/5/10 Holiday
            Case 2011
                dBuf = Split(",1/1,1/10,2/11,3/21,4/29,5/3,5/4,5/5,7/18,9/19,9/23,10/10,11/3,11/23,12/23", ",")
                buf = Split(",元旦,成人の日,建国記念の日,春分の日,昭和の日,憲法記念日,みどりの日,こどもの日,海の日,敬老の日,秋分の日,体育の日,文化の日,勤労感謝の日,天皇誕生日", ",")
                kyoukaComplete = True
            Case 2012
                dBuf = Split(",1/1,1/2,1/9,2/11,3/20,4/29,4/30,5/3,5/4,5/5,7/16,9/17,9/22,10/8,11/3,11/23,12/23,12/24", ",")
                buf = Split(",元旦,振替休日,成人の日,建国記念の日,春分の日,昭和の日,振替休日,憲法記念日,みどりの日,こどもの日,海の日,敬老の日,秋分の日,体育の日,文化の日,勤労感謝の日,天皇誕生日,振替休日", ",")
                kyoukaComplete = True
            Case 2013
                dBuf = Split(",1/1,1/14,2/11,3/20,4/29,5/3,5/4,5/5,5/6,7/15,9/16,9/23,10/14,11/3,11/4,11/23,12/23", ",")
                buf = Split(",元旦,成人の日,建国記念の日,春分の日,昭和の日,憲法記念日,みどりの日,こどもの日,振替休日,海の日,敬老の日,秋分の日,体育の日,文化の日,振替休日,勤労感謝の日,天皇誕生日", ",")
                kyoukaComplete = True
            Case 2014
                dBuf = Split(",1/1,1/13,2/11,3/21,4/29,5/3,5/4,5/5,5/6,7/21,9/15,9/23,10/13,11/3,11/23,11/24,12/23", ",")
                buf = Split(",元旦,成人の日,建国記念の日,春分の日,昭和の日,憲法記念日,みどりの日,こどもの日,振替休日,海の日,敬老の日,秋分の日,体育の日,文化の日,勤労感謝の日,振替休日,天皇誕生日", ",")
                kyoukaComplete = True
            Case 2015
                dBuf = Split(",1/1,1/12,2/11,3/21,4/29,5/3,5/4,5/5,5/6,7/20,9/21,9/22,9/23,10/12,11/3,11/23,12/23", ",")
                buf = Split(",元旦,成人の日,建国記念の日,春分の日,昭和の日,憲法記念日,みどりの日,こどもの日,振替休日,海の日,敬老の日,国民の休日,秋分の日,体育の日,文化の日,勤労感謝の日,天皇誕生日", ",")
                kyoukaComplete = True
            Case 2016
                dBuf = Split(",1/1,1/11,2/11,3/20,3/21,4/29,5/3,5/4,5/5,7/18,9/19,9/22,10/10,11/3,11/23,12/23", ",")
                buf = Split(",元旦,成人の日,建国記念の日,春分の日,振替休日,昭和の日,憲法記念日,みどりの日,こどもの日,海の日,敬老の日,秋分の日,体育の日,文化の日,勤労感謝の日,天皇誕生日", ",")
                kyoukaComplete = True
        End Select
        ' A year without a table, such as 2020, adds nothing.
        If (kyoukaComplete = False) Then Exit Sub
        nBuf = UBound(mHoliday, 1)

        ' Grows by the number of dates: with UBound 0 and 17 dates for 2013, slots 1 to 17 are
        ' filled at nBuf + i.
        ReDim Preserve mHoliday(nBuf + UBound(dBuf))


        '2017/5/10 Holiday
        For i = 1 To UBound(dBuf, 1)
            ' Builds text such as "2013/1/1" and converts it with CDate, which parses it by the
            ' current culture's rules.
            mHoliday(nBuf + i) = CDate(CStr(yyyy) & "/" & dBuf(i))
        Next i
        ReDim Preserve mComment(0 + UBound(mHoliday, 1))
        For i = 1 To UBound(buf, 1)
            mComment(nBuf + i) = buf(i)
        Next i
        ' Each built-in date is also written with isNew = True, so the table gains the year, and
        ' the next LoadData finds it there and skips the built-in list.
        For i = 1 To UBound(dBuf, 1)
            SaveData(CDate(CStr(yyyy) & "/" & dBuf(i)), buf(i), True)
        Next i

    End Sub

    ''' <summary>
    ''' ある日付が祝祭日ならTrue
    ''' </summary>
    Public Function IsHoliday(ByVal d As Date) As Boolean
        Dim i As Integer
        ' Date.Equals compares exact ticks, so d is first rebuilt from the text that d日付関係.西暦YMD
        ' returns before matching.
        d = CDate(d日付関係.西暦YMD(d))
        For i = 1 To UBound(mHoliday, 1)
            If d.Equals(mHoliday(i)) Then
                Return True
            End If
        Next i
        Return False
    End Function

    Public Function GetHolidayName(ByVal d As Date) As String
        Dim i As Integer
        ' Unlike IsHoliday, d is not rebuilt, so it must equal the stored value to the tick. The
        ' first match wins, and a miss returns an empty string.
        For i = 1 To UBound(mHoliday, 1)
            If d.Equals(mHoliday(i)) Then
                Return mComment(i)
            End If
        Next i
        Return ""
    End Function

    Public Sub SaveData(ByVal key As Date, ByVal comment As String, Optional ByVal isNew As Boolean = False)
        ' If the lock cannot be taken, message 0111 is shown and nothing is written.
        Dim adoObj As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        If adoObj Is Nothing Then
            PropMsg.Show("0111", MsgBoxStyle.OkOnly, "")
            Exit Sub
        End If

        adoObj.GetRs_Update("M_登録情報_祝祭日", "[年月日] = '" & CStr(key) & "'")
        ' A missing date is appended only when isNew is set; otherwise the lock is released and
        ' the call writes nothing. An existing row is overwritten even with isNew, so no duplicate
        ' date is added.
        If adoObj.EOF Then
            If isNew Then
                adoObj.Append()
            Else
                mLock.UnLockDB(adoObj, "", Date.MinValue)
                Exit Sub
            End If
        End If
        adoObj.SetDate("年月日", key)
        adoObj.SetString("コメント", comment)
        adoObj.Update()
        mLock.UnLockDB(adoObj, "祝祭日_更新日", adoObj.GetObjDate(False))
    End Sub

End Class
