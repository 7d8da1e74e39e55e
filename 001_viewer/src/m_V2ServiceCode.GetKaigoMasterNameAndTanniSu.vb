' Looks up a service's name and unit count in fixed-width text tables, one table per two-character
' category. The routine splits the incoming code into a category prefix and a service part. It
' picks the matching serviceCodeTable_ array and scans it for a row whose first four characters
' equal the service part. It then cuts the unit count and the name out of that row at column
' positions that differ from table to table. Results come back through ByRef parameters; the
' module-level mFoundLine also holds the raw matched row, but only for category 23, and each call
' clears it, so callers must read it right after the call.
Partial Module m_V2ServiceCode
    ''' <summary>
    ''' Every output is reset before any lookup, so a blank service part, a category with no branch,
    ''' or a code that matches no row all return an empty name, zero units and an empty identifier.
    ''' Only four row characters are compared, so the trimmed service part must be exactly four
    ''' characters long to match: "2312345" yields "12345", which no row can equal.
    ''' </summary>
    Public Sub GetKaigoMasterNameAndTanniSu_V2(ByVal iCode6Keta As String, _
                                               ByRef oMeisyo As String, _
                                               ByRef oTanniSu As Integer, _
                                               ByRef oSikibetuCode As String)
        Dim mX As Integer

        ' Cleared before the early exit below so that a row matched by an earlier call never
        ' survives into this one; only the category 23 branch fills it again.
        mFoundLine = ""

        ' These resets are the not-found result. No branch below assigns oSikibetuCode, so it
        ' always comes back empty from this routine.
        oMeisyo = ""
        oTanniSu = 0
        oSikibetuCode = ""

        Dim mCodeSyubetu As String
        Dim mService As String

        ' Everything from the third character on is the service part, with surrounding spaces
        ' trimmed. For example, "111234 " gives "1234". An input of two characters or fewer gives
        ' an empty string here.
        mService = Trim(Mid(iCode6Keta, 3))
        ' Leaving here returns the reset outputs set above.
        If mService = "" Then
            Exit Sub
        End If

        ' The first two characters pick the table. A category with no branch in this chain, such
        ' as "36", "41" or "44", falls through with the reset outputs.
        mCodeSyubetu = Mid(iCode6Keta, 1, 2)
        ' Layout of this table: service code in columns 1-4, unit count in columns 26-29, name
        ' from column 31 to the end, with column 30 between the fields.
        If mCodeSyubetu = "11" Then
            ' Rows are scanned from index 0 up to UBound, and the loop stops at the first row
            ' whose leading four characters match.
            For mX = 0 To UBound(serviceCodeTable_11)
                If mService = Mid(serviceCodeTable_11(mX), 1, 4) Then
                    ' Val skips leading spaces and stops at the first character it cannot read as
                    ' a number. A field of " 250" gives 250, "12ab" gives 12, and a blank field
                    ' gives 0. Val returns Double, which is converted to Integer when it is
                    ' assigned.
                    oTanniSu = Val(Mid(serviceCodeTable_11(mX), 26, 4))
                    ' Mid with no length takes the rest of the row and nothing trims it, so any
                    ' trailing padding in the table row stays in the returned name.
                    oMeisyo = Mid(serviceCodeTable_11(mX), 31)
                    ' Leaving at the first hit means that if a table holds the same code twice,
                    ' the later row is never reached.
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "12" Then
            For mX = 0 To UBound(serviceCodeTable_12)
                If mService = Mid(serviceCodeTable_12(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_12(mX), 10, 4))
                    oMeisyo = Mid(serviceCodeTable_12(mX), 15)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "13" Then
            For mX = 0 To UBound(serviceCodeTable_13)
                If mService = Mid(serviceCodeTable_13(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_13(mX), 17, 4))
                    oMeisyo = Mid(serviceCodeTable_13(mX), 22)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "14" Then
            For mX = 0 To UBound(serviceCodeTable_14)
                If mService = Mid(serviceCodeTable_14(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_14(mX), 10, 4))
                    oMeisyo = Mid(serviceCodeTable_14(mX), 15)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "15" Then
            For mX = 0 To UBound(serviceCodeTable_15)
                If mService = Mid(serviceCodeTable_15(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_15(mX), 19, 4))
                    oMeisyo = Mid(serviceCodeTable_15(mX), 24)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "16" Then
            For mX = 0 To UBound(serviceCodeTable_16)
                If mService = Mid(serviceCodeTable_16(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_16(mX), 19, 4))
                    oMeisyo = Mid(serviceCodeTable_16(mX), 24)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "17" Then
            ' This branch reads no unit field from its rows: units stay zero and the name starts
            ' at column 15.
            For mX = 0 To UBound(serviceCodeTable_17)
                If mService = Mid(serviceCodeTable_17(mX), 1, 4) Then
                    oTanniSu = 0
                    oMeisyo = Mid(serviceCodeTable_17(mX), 15)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "21" Then
            For mX = 0 To UBound(serviceCodeTable_21)
                If mService = Mid(serviceCodeTable_21(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_21(mX), 20, 4))
                    oMeisyo = Mid(serviceCodeTable_21(mX), 25)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "22" Then
            ' In this table the unit field follows the code directly (columns 5-8), and the name
            ' starts at column 11. Two columns separate the fields here, where most tables use
            ' one.
            For mX = 0 To UBound(serviceCodeTable_22)
                If mService = Mid(serviceCodeTable_22(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_22(mX), 5, 4))
                    oMeisyo = Mid(serviceCodeTable_22(mX), 11)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "23" Then
            For mX = 0 To UBound(serviceCodeTable_23)
                If mService = Mid(serviceCodeTable_23(mX), 1, 4) Then
                    ' Only this branch stores the whole matched row. Callers can then read columns
                    ' of a category 23 row that this routine does not return.
                    mFoundLine = serviceCodeTable_23(mX)
                    oTanniSu = Val(Mid(serviceCodeTable_23(mX), 20, 4))
                    oMeisyo = Mid(serviceCodeTable_23(mX), 25)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "24" Then
            For mX = 0 To UBound(serviceCodeTable_24)
                If mService = Mid(serviceCodeTable_24(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_24(mX), 20, 4))
                    oMeisyo = Mid(serviceCodeTable_24(mX), 25)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "25" Then
            ' Same layout as category 22: units in columns 5-8, name from column 11.
            For mX = 0 To UBound(serviceCodeTable_25)
                If mService = Mid(serviceCodeTable_25(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_25(mX), 5, 4))
                    oMeisyo = Mid(serviceCodeTable_25(mX), 11)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "26" Then
            For mX = 0 To UBound(serviceCodeTable_26)
                If mService = Mid(serviceCodeTable_26(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_26(mX), 20, 4))
                    oMeisyo = Mid(serviceCodeTable_26(mX), 25)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "31" Then
            ' Units come from columns 14-17 and the name from column 19, the same offsets as
            ' categories 34 and 71.
            For mX = 0 To UBound(serviceCodeTable_31)
                If mService = Mid(serviceCodeTable_31(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_31(mX), 14, 4))
                    oMeisyo = Mid(serviceCodeTable_31(mX), 19)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "32" Then
            For mX = 0 To UBound(serviceCodeTable_32)
                If mService = Mid(serviceCodeTable_32(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_32(mX), 12, 4))
                    oMeisyo = Mid(serviceCodeTable_32(mX), 17)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "33" Then
            For mX = 0 To UBound(serviceCodeTable_33)
                If mService = Mid(serviceCodeTable_33(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_33(mX), 12, 4))
                    oMeisyo = Mid(serviceCodeTable_33(mX), 17)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "34" Then
            For mX = 0 To UBound(serviceCodeTable_34)
                If mService = Mid(serviceCodeTable_34(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_34(mX), 14, 4))
                    oMeisyo = Mid(serviceCodeTable_34(mX), 19)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "35" Then
            ' There is no branch for "36" between this one and "37", so codes in that category end
            ' as not found.
            For mX = 0 To UBound(serviceCodeTable_35)
                If mService = Mid(serviceCodeTable_35(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_35(mX), 12, 4))
                    oMeisyo = Mid(serviceCodeTable_35(mX), 17)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "37" Then
            For mX = 0 To UBound(serviceCodeTable_37)
                If mService = Mid(serviceCodeTable_37(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_37(mX), 12, 4))
                    oMeisyo = Mid(serviceCodeTable_37(mX), 17)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "43" Then
            For mX = 0 To UBound(serviceCodeTable_43)
                If mService = Mid(serviceCodeTable_43(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_43(mX), 20, 4))
                    oMeisyo = Mid(serviceCodeTable_43(mX), 25)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "46" Then
            ' After "43" the chain jumps to "46", so codes starting "44" or "45" return the reset
            ' outputs.
            For mX = 0 To UBound(serviceCodeTable_46)
                If mService = Mid(serviceCodeTable_46(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_46(mX), 10, 4))
                    oMeisyo = Mid(serviceCodeTable_46(mX), 15)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "51" Then
            For mX = 0 To UBound(serviceCodeTable_51)
                If mService = Mid(serviceCodeTable_51(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_51(mX), 18, 4))
                    oMeisyo = Mid(serviceCodeTable_51(mX), 23)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "52" Then
            ' Another table with units at columns 5-8 and the name from column 11, like categories
            ' 22 and 25.
            For mX = 0 To UBound(serviceCodeTable_52)
                If mService = Mid(serviceCodeTable_52(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_52(mX), 5, 4))
                    oMeisyo = Mid(serviceCodeTable_52(mX), 11)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "59" Then
            ' As with categories 17 and 67, units are fixed at zero. The name here starts at
            ' column 17.
            For mX = 0 To UBound(serviceCodeTable_59)
                If mService = Mid(serviceCodeTable_59(mX), 1, 4) Then
                    oTanniSu = 0
                    oMeisyo = Mid(serviceCodeTable_59(mX), 17)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "61" Then
            For mX = 0 To UBound(serviceCodeTable_61)
                If mService = Mid(serviceCodeTable_61(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_61(mX), 12, 4))
                    oMeisyo = Mid(serviceCodeTable_61(mX), 17)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "62" Then
            For mX = 0 To UBound(serviceCodeTable_62)
                If mService = Mid(serviceCodeTable_62(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_62(mX), 10, 4))
                    oMeisyo = Mid(serviceCodeTable_62(mX), 15)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "63" Then
            For mX = 0 To UBound(serviceCodeTable_63)
                If mService = Mid(serviceCodeTable_63(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_63(mX), 16, 4))
                    oMeisyo = Mid(serviceCodeTable_63(mX), 21)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "64" Then
            For mX = 0 To UBound(serviceCodeTable_64)
                If mService = Mid(serviceCodeTable_64(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_64(mX), 10, 4))
                    oMeisyo = Mid(serviceCodeTable_64(mX), 15)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "65" Then
            For mX = 0 To UBound(serviceCodeTable_65)
                If mService = Mid(serviceCodeTable_65(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_65(mX), 12, 4))
                    oMeisyo = Mid(serviceCodeTable_65(mX), 17)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "66" Then
            For mX = 0 To UBound(serviceCodeTable_66)
                If mService = Mid(serviceCodeTable_66(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_66(mX), 12, 4))
                    oMeisyo = Mid(serviceCodeTable_66(mX), 17)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "67" Then
            ' Units are fixed at zero and the name starts at column 15, the same as category 17.
            For mX = 0 To UBound(serviceCodeTable_67)
                If mService = Mid(serviceCodeTable_67(mX), 1, 4) Then
                    oTanniSu = 0
                    oMeisyo = Mid(serviceCodeTable_67(mX), 15)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "71" Then
            For mX = 0 To UBound(serviceCodeTable_71)
                If mService = Mid(serviceCodeTable_71(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_71(mX), 14, 4))
                    oMeisyo = Mid(serviceCodeTable_71(mX), 19)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "72" Then
            For mX = 0 To UBound(serviceCodeTable_72)
                If mService = Mid(serviceCodeTable_72(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_72(mX), 19, 4))
                    oMeisyo = Mid(serviceCodeTable_72(mX), 24)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "73" Then
            For mX = 0 To UBound(serviceCodeTable_73)
                If mService = Mid(serviceCodeTable_73(mX), 1, 4) Then
                    ' This table has a five-column unit field (columns 12-16), so values up to
                    ' 99999 are read. For example, "01200" gives 1200. The name starts at column
                    ' 18.
                    oTanniSu = Val(Mid(serviceCodeTable_73(mX), 12, 5))
                    oMeisyo = Mid(serviceCodeTable_73(mX), 18)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "74" Then
            For mX = 0 To UBound(serviceCodeTable_74)
                If mService = Mid(serviceCodeTable_74(mX), 1, 4) Then
                    oTanniSu = Val(Mid(serviceCodeTable_74(mX), 19, 4))
                    oMeisyo = Mid(serviceCodeTable_74(mX), 24)
                    Exit For
                End If
            Next
        ElseIf mCodeSyubetu = "75" Then
            For mX = 0 To UBound(serviceCodeTable_75)
                If mService = Mid(serviceCodeTable_75(mX), 1, 4) Then
                    ' Same five-column unit field and name offset as category 73. This is the last
                    ' branch, so any other category left unmatched keeps the not-found result.
                    oTanniSu = Val(Mid(serviceCodeTable_75(mX), 12, 5))
                    oMeisyo = Mid(serviceCodeTable_75(mX), 18)
                    Exit For
                End If
            Next
        End If

    End Sub
End Module
