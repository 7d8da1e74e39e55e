' Looks up a service code in per-type code tables (types 11, 61, 65, 66, 71, 73, 75) and returns
' the service name and unit count through ByRef outputs. The outputs are reset to "" and 0 first,
' so an unmatched code leaves them that way. Each table row is a fixed-width string: its first
' four characters match the code from the third character on, a numeric field holds the units, and
' the name runs to the end. Type 11 can derive units from the visit length; the other types can
' scale units by a day count.
Partial Module m_V2ServiceCode

    Public Sub GetKaigoMasterNameAndTanniSu_11_V2(ByVal code As String, ByVal kaisiDateTime As Date, ByVal syuryoDateTime As Date, ByRef oMeisyo As String, ByRef oTanniSu As Integer)

        oMeisyo = ""
        oTanniSu = 0

        Dim minutes As Long
        Dim i As Integer
        Dim tanni As Long = 0

        ' The code from its third character on must equal a row's first four characters, so only
        ' six-character codes can match. With no match the outputs stay "" and 0.
        For i = 0 To UBound(serviceCodeTable_11)
            If Mid(code, 3) = Mid(serviceCodeTable_11(i), 1, 4) Then
                ' Characters 26 to 29 hold the row's units. Val reads a blank field as 0, and 0 is
                ' what triggers the time-based calculation below.
                tanni = CInt(Val(Mid(serviceCodeTable_11(i), 26, 4)))

                ' With either date null, a zero-unit row keeps 0 units.
                If Not (mAdo.isNullDate(kaisiDateTime) Or mAdo.isNullDate(syuryoDateTime)) Then
                    If tanni = 0 Then
                        minutes = DateDiff(DateInterval.Minute, kaisiDateTime, syuryoDateTime)
                        ' The duration rounds up to whole 30-minute steps: 100 minutes becomes
                        ' 120, 91 becomes 120, and 90 stays 90.
                        minutes = CInt(Fix((minutes + 29) / 30)) * 30
                        ' 90 minutes is the base of 584 units, and each 30 minutes more or less
                        ' adds or removes 83: 120 minutes gives 667 and 60 gives 501.
                        tanni = CInt(584 + (minutes - 90) / 30 * 83)

                        ' Marks in the row scale the units in turn, rounding half up after each
                        ' step. With 667 and "３", 667 × 0.7 = 466.9 becomes 467; "２" then doubles
                        ' it, and 夜 or 深 adds 25% or 50%.
                        If Mid(serviceCodeTable_11(i), 18, 1) = "３" Then
                            tanni = CInt(Fix(tanni * 70 / 100 + 0.5))
                        End If

                        If Mid(serviceCodeTable_11(i), 20, 1) = "２" Then
                            tanni = tanni * 2
                        End If

                        If Mid(serviceCodeTable_11(i), 22, 1) = "夜" Then
                            tanni = CInt(Fix(tanni * 125 / 100 + 0.5))
                        ElseIf Mid(serviceCodeTable_11(i), 22, 1) = "深" Then
                            tanni = CInt(Fix(tanni * 150 / 100 + 0.5))
                        End If

                        ' Ⅰ adds 20%, and Ⅱ or Ⅲ adds 10%. This runs last, on the value already
                        ' adjusted above.
                        If Mid(serviceCodeTable_11(i), 24, 1) = "Ⅰ" Then
                            tanni = CInt(Fix(tanni * 120 / 100 + 0.5))
                        ElseIf Mid(serviceCodeTable_11(i), 24, 1) = "Ⅱ" Then
                            tanni = CInt(Fix(tanni * 110 / 100 + 0.5))
                        ElseIf Mid(serviceCodeTable_11(i), 24, 1) = "Ⅲ" Then
                            tanni = CInt(Fix(tanni * 110 / 100 + 0.5))
                        End If
                    End If
                End If

                ' The first matching row ends the search; its name is the text from character 31.
                oTanniSu = CInt(tanni)
                oMeisyo = Mid(serviceCodeTable_11(i), 31)
                Exit For
            End If
        Next

    End Sub

    Public Sub GetKaigoMasterNameAndTanniSu_61_V2(ByVal code As String, ByVal iHiwariNissu As Integer, ByRef oMeisyo As String, ByRef oTanniSu As Integer)

        oMeisyo = ""
        oTanniSu = 0

        Dim i As Integer

        For i = 0 To UBound(serviceCodeTable_61)
            If Mid(code, 3) = Mid(serviceCodeTable_61(i), 1, 4) Then
                ' NULL_INT means no day count, so the units in characters 12 to 15 are used as
                ' they are. Otherwise they are multiplied: 100 units over 10 days gives 1000, and
                ' a count of 0 gives 0.
                If mAdo.isNullInt(iHiwariNissu) Then
                    oTanniSu = CInt(Val(Mid(serviceCodeTable_61(i), 12, 4)))
                Else
                    oTanniSu = CInt(Val(Mid(serviceCodeTable_61(i), 12, 4)) * iHiwariNissu)
                End If
                oMeisyo = Mid(serviceCodeTable_61(i), 17)
                Exit For
            End If
        Next

    End Sub

    Public Sub GetKaigoMasterNameAndTanniSu_65_V2(ByVal code As String, ByVal iHiwariNissu As Integer, ByRef oMeisyo As String, ByRef oTanniSu As Integer)

        oMeisyo = ""
        oTanniSu = 0

        Dim i As Integer

        For i = 0 To UBound(serviceCodeTable_65)
            If Mid(code, 3) = Mid(serviceCodeTable_65(i), 1, 4) Then
                ' Same layout and day scaling as type 61: units in characters 12 to 15, name from
                ' character 17.
                If mAdo.isNullInt(iHiwariNissu) Then
                    oTanniSu = CInt(Val(Mid(serviceCodeTable_65(i), 12, 4)))
                Else
                    oTanniSu = CInt(Val(Mid(serviceCodeTable_65(i), 12, 4)) * iHiwariNissu)
                End If
                oMeisyo = Mid(serviceCodeTable_65(i), 17)
                Exit For
            End If
        Next

    End Sub

    Public Sub GetKaigoMasterNameAndTanniSu_66_V2(ByVal code As String, ByVal iHiwariNissu As Integer, ByRef oMeisyo As String, ByRef oTanniSu As Integer)

        oMeisyo = ""
        oTanniSu = 0

        Dim i As Integer

        For i = 0 To UBound(serviceCodeTable_66)
            If Mid(code, 3) = Mid(serviceCodeTable_66(i), 1, 4) Then
                ' Same layout and day scaling as type 61.
                If mAdo.isNullInt(iHiwariNissu) Then
                    oTanniSu = CInt(Val(Mid(serviceCodeTable_66(i), 12, 4)))
                Else
                    oTanniSu = CInt(Val(Mid(serviceCodeTable_66(i), 12, 4)) * iHiwariNissu)
                End If
                oMeisyo = Mid(serviceCodeTable_66(i), 17)
                Exit For
            End If
        Next

    End Sub

    Public Sub GetKaigoMasterNameAndTanniSu_71_V2(ByVal code As String, ByVal iHiwariNissu As Integer, ByRef oMeisyo As String, ByRef oTanniSu As Integer)

        oMeisyo = ""
        oTanniSu = 0

        Dim i As Integer

        For i = 0 To UBound(serviceCodeTable_71)
            If Mid(code, 3) = Mid(serviceCodeTable_71(i), 1, 4) Then
                ' Type 71 rows have a longer prefix: units in characters 14 to 17 and the name
                ' from character 19.
                If mAdo.isNullInt(iHiwariNissu) Then
                    oTanniSu = CInt(Val(Mid(serviceCodeTable_71(i), 14, 4)))
                Else
                    oTanniSu = CInt(Val(Mid(serviceCodeTable_71(i), 14, 4)) * iHiwariNissu)
                End If
                oMeisyo = Mid(serviceCodeTable_71(i), 19)
                Exit For
            End If
        Next

    End Sub

    Public Sub GetKaigoMasterNameAndTanniSu_73_V2(ByVal code As String, ByVal iHiwariNissu As Integer, ByRef oMeisyo As String, ByRef oTanniSu As Integer)

        oMeisyo = ""
        oTanniSu = 0

        Dim i As Integer

        For i = 0 To UBound(serviceCodeTable_73)
            If Mid(code, 3) = Mid(serviceCodeTable_73(i), 1, 4) Then
                ' Types 73 and 75 read a five-character unit field (characters 12 to 16), so their
                ' units can exceed 9999; the name starts at character 18.
                If mAdo.isNullInt(iHiwariNissu) Then
                    oTanniSu = CInt(Val(Mid(serviceCodeTable_73(i), 12, 5)))
                Else
                    oTanniSu = CInt(Val(Mid(serviceCodeTable_73(i), 12, 5)) * iHiwariNissu)
                End If
                oMeisyo = Mid(serviceCodeTable_73(i), 18)
                Exit For
            End If
        Next

    End Sub

    Public Sub GetKaigoMasterNameAndTanniSu_75_V2(ByVal code As String, ByVal iHiwariNissu As Integer, ByRef oMeisyo As String, ByRef oTanniSu As Integer)

        oMeisyo = ""
        oTanniSu = 0

        Dim i As Integer

        For i = 0 To UBound(serviceCodeTable_75)
            If Mid(code, 3) = Mid(serviceCodeTable_75(i), 1, 4) Then
                ' Same five-character layout and day scaling as type 73.
                If mAdo.isNullInt(iHiwariNissu) Then
                    oTanniSu = CInt(Val(Mid(serviceCodeTable_75(i), 12, 5)))
                Else
                    oTanniSu = CInt(Val(Mid(serviceCodeTable_75(i), 12, 5)) * iHiwariNissu)
                End If
                oMeisyo = Mid(serviceCodeTable_75(i), 18)
                Exit For
            End If
        Next

    End Sub

End Module
