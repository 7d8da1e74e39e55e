' Derives a preventive home-nursing service code from the staff qualification, the facility class,
' the visit start and end times, and add-on flags. The routine checks the inputs, then builds a
' service name. It appends fixed text for the duration band, the assistant-nurse qualification,
' the time-of-day band, the two-staff add-on and the long-visit add-on. It looks that name up in
' the V4 table and returns the matching entry's code. Errors are reported through oMsg.
Option Strict Off
Option Explicit On
Partial Module Ver4対応_サービスコード

    Public Sub Get_63_ServiceCode(ByVal iSikakusya As String, ByVal iStartTime As Date, ByVal iEndTime As Date, ByVal iIsKinkyuKasan As Boolean, ByVal iIs2staffs As Boolean, ByVal iIs90分以上のサービス As Boolean, ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, ByVal jjV2_詳細_介護予防訪問看護_施設区分 As String)

        ' All three outputs are cleared first, so every early exit leaves oCode and oMeisyo empty
        ' and sets only oMsg.
        oMeisyo = ""
        oCode = ""
        oMsg = ""

        Dim mojimojiSyubetu As String
        Dim time As Integer

        '資 格 者 区 分 :
        '00.看護職員（准看護師を除く）
        '01.准看護師
        '02.理学・作業療法士

        If 1 <> fc.ToInt(jjV2_詳細_介護予防訪問看護_施設区分) AndAlso 2 <> fc.ToInt(jjV2_詳細_介護予防訪問看護_施設区分) Then
            oMsg = "事業所情報の施設区分が未設定です"
            Exit Sub
        End If

        Select Case Mid(iSikakusya, 1, 2)
            Case "00", "01", "02"
            Case Else
                oMsg = "資格者区分を選択してください"
                Exit Sub
        End Select

        ' Qualification 02 is accepted only when the facility class is 1.
        If 1 <> fc.ToInt(jjV2_詳細_介護予防訪問看護_施設区分) Then
            If Mid(iSikakusya, 1, 2) = "02" Then
                oMsg = "指定訪問看護ステーションのみ、資格者区分の「02.理学／作業療法士」を選択できます"
                Exit Sub
            End If
        End If

        mojimojiSyubetu = "予訪問看護"

        Dim iFugoo As String
        iFugoo = ""

        Dim startHM As String = fc.d日付関係.時間HM(iStartTime)

        ' Times are compared as text, so the bands order correctly only for zero-padded HH:MM
        ' values. When the urgent add-on is set, the band suffix stays empty. The GoTo skips the
        ' late-night check once a band has matched.
        If ("18:00" <= startHM AndAlso fc.d日付関係.時間HM(iStartTime) < "22:00") OrElse ("06:00" <= startHM AndAlso fc.d日付関係.時間HM(iStartTime) < "08:00") Then
            If iIsKinkyuKasan = False Then
                iFugoo = "・夜朝"
            End If
            GoTo EXIT_INITIALIZER1
        End If
        If ("22:00" <= startHM AndAlso fc.d日付関係.時間HM(iStartTime) < "24:00") OrElse ("00:00" <= startHM AndAlso fc.d日付関係.時間HM(iStartTime) < "06:00") Then
            If iIsKinkyuKasan = False Then
                iFugoo = "・深夜"
            End If
        End If

EXIT_INITIALIZER1:

        ' Whole minutes from start to end; this single value chooses the duration band below.
        time = CInt(DateDiff(DateInterval.Minute, iStartTime, iEndTime))

        If 1 = fc.ToInt(jjV2_詳細_介護予防訪問看護_施設区分) AndAlso 2 = fc.ToInt(iSikakusya) Then
            '理学／作業療法士
            If 30 >= time Then
                mojimojiSyubetu = mojimojiSyubetu & "７１"
            ElseIf 60 >= time Then
                mojimojiSyubetu = mojimojiSyubetu & "７２"
            Else
                oMsg = "時間は、６０分未満を指定してください"
                Exit Sub
            End If

        Else
            Dim bax() As String
            If 1 = fc.ToInt(jjV2_詳細_介護予防訪問看護_施設区分) Then
                bax = New String() {"Ａ", "１", "２", "３"}
            ElseIf 2 = fc.ToInt(jjV2_詳細_介護予防訪問看護_施設区分) Then
                bax = New String() {"Ｂ", "４", "５", "６"}
            Else
                oMsg = "施設区分が未設定か不正(" & jjV2_詳細_介護予防訪問看護_施設区分 & ")"
                Exit Sub
            End If
            ' The shortest band needs a night suffix, so it is skipped when the urgent add-on left
            ' iFugoo empty. For example, with class 2, a 15-minute visit starting at 19:00 without
            ' the urgent add-on gives 予訪問看護Ｂ・夜朝, and a 25-minute visit gives 予訪問看護４・夜朝. The
            ' 90-minute flag lets any longer visit take bax(3).
            If 20 >= time AndAlso "" <> iFugoo Then
                mojimojiSyubetu = mojimojiSyubetu & bax(0)
            ElseIf 30 >= time Then
                mojimojiSyubetu = mojimojiSyubetu & bax(1)
            ElseIf 60 >= time Then
                mojimojiSyubetu = mojimojiSyubetu & bax(2)
            ElseIf 90 >= time OrElse iIs90分以上のサービス Then
                mojimojiSyubetu = mojimojiSyubetu & bax(3)
            Else
                oMsg = "指定可能な時間数は９０分未満です"
                Exit Sub
            End If
        End If

        If 1 = fc.ToInt(iSikakusya) Then
            mojimojiSyubetu = mojimojiSyubetu & "・准"
        End If

        mojimojiSyubetu = mojimojiSyubetu & iFugoo

        Dim jikan分 As Long
        jikan分 = DateDiff(DateInterval.Minute, iStartTime, iEndTime)
        ' The two-staff suffix splits at 30 minutes, with 30 itself counted in the first tier.
        If iIs2staffs Then
            If jikan分 <= 30 Then
                mojimojiSyubetu = mojimojiSyubetu & "・複１"
            Else
                mojimojiSyubetu = mojimojiSyubetu & "・複２"
            End If
        End If
        If iIs90分以上のサービス Then
            If jikan分 > 90 Then
                mojimojiSyubetu = mojimojiSyubetu & "・長"
            End If
        End If

        Dim aaa As String

        ' Each table entry holds its code in the first four characters and its service name from
        ' the twelfth character on. The first exact name match wins; if none matches, oMsg reports
        ' the failure.
        For Each aaa In 国保連サービスコード.V4_ServiceCodeTable_63
            If mojimojiSyubetu = Mid(aaa, 12) Then
                oCode = Mid(aaa, 1, 4)
                oMeisyo = mojimojiSyubetu
                Exit Sub
            End If
        Next
        oMsg = "サービスコード取得不可"
    End Sub
End Module
