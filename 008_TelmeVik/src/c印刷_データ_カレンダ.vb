''' <summary>
''' Builds the print calendar as a grid of these cells. AddData is called on an instance but mostly
''' writes into the caller's UserCalendarData grid, whose first index is a day row (0 for
''' month-level entries) and whose second is a slot: slot 0 holds stay/admission data and slots 1 to
''' 16 hold service entries. Each call may skip the entry for certain service kinds, then picks the
''' row, then picks a slot by appending or by time order, and finally fills the cell by service
''' kind. Every grid cell must already hold an instance, since the slot search reads their fields.
''' </summary>
Public Class c印刷_データ_カレンダ


    ' 印刷用データ px_class_カレンダ() メンバと同じ
    Public ServiceTaikei As String
    ''' <summary>
    ''' Service kind code as a number; 0 marks a slot as empty for both slot searches in AddData.
    ''' </summary>
    Public serviceSyurui As Integer
    Public serviceCode As String
    Public serviceMeisyo As String
    Public SyohinMei As String
    Public FromDate As DateTime
    Public ToDate As DateTime

    Public IsNyusyo As Boolean

    ''' <summary>
    ''' Set on the instance AddData is called on, not on the grid cell being filled.
    ''' </summary>
    Public m小規模多機能サービス種別 As en.小規模多機能サービス種別

    Public Enum 訪問介護看護_サービス内容
        不明 = 0
        定期巡回_介護サービス = 1
        定期巡回_看護サービス = 2
        随時対応 = 3
        随時訪問_介護サービス = 4
        随時訪問_看護サービス = 5

    End Enum
    ''' <summary>
    ''' Set on this instance for kind 76 and read back later in the same AddData call to add the
    ''' suffix to the label.
    ''' </summary>
    Public m定期巡回随時訪問介護看護_サービス内容 As 訪問介護看護_サービス内容

    'その他サービス名称
    Public サービス名称 As String

    Public Sub AddData( _
        ByVal UserCalendarData(,) As c印刷_データ_カレンダ, _
        ByVal kaisiBi As DateTime, _
        ByVal syuryoBi As DateTime, _
        ByVal serviceSyurui As String, _
        ByVal serviceCode As String, _
        ByVal serviceMeisyo As String, _
        Optional ByVal SyohinMei As String = "", _
        Optional ByVal nyusyoBi As DateTime = Nothing, _
        Optional ByVal TaisyoBi As DateTime = Nothing, _
        Optional ByVal isSyukuhaku As Boolean = False, _
        Optional ByVal s99_SonotaMeisyo As String = "", _
        Optional ByVal s99_SonotaTankaKubun As String = "", _
        Optional ByVal i小規模多機能サービス種別 As en.小規模多機能サービス種別 = en.小規模多機能サービス種別.未定義, _
        Optional ByVal iIs時系列考慮 As Boolean = False, _
        Optional ByVal i定期巡回随時訪問介護看護_サービス内容 As 訪問介護看護_サービス内容 = 訪問介護看護_サービス内容.不明)

        '交換日、月対応
        Dim is月対応 As Boolean = False
        ' The kind string is used twice: as this number for branching, and as text from which the
        ' printed name is cut later.
        Dim serviceSyuruiInt As Integer = fc.ToInt(serviceSyurui, False)

        If serviceSyuruiInt = 76 Then
            Dim KaigoSerchCode As String = ""
            Dim KaigoServiceTani As Integer = 0
            ' The lookup key joins the number and the code, so kind 76 with code "1111" is looked
            ' up as "761111" for the date kaisiBi.
            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(kaisiBi, serviceSyuruiInt & serviceCode, KaigoSerchCode, KaigoServiceTani)
            If InStr(KaigoSerchCode, "通所利用減算") > 0 Then
                ' Entries whose master name contains this deduction text are not placed on the
                ' calendar at all.
                Exit Sub
            Else
                ' Stored before slot placement so the kind-76 label branch further down can read
                ' it.
                m定期巡回随時訪問介護看護_サービス内容 = i定期巡回随時訪問介護看護_サービス内容
            End If
        End If

        ' Kind 77 entries whose master name contains this deduction text are not placed.
        If serviceSyuruiInt = 77 Then
            Dim KaigoSerchCode As String = ""
            Dim KaigoServiceTani As Integer = 0
            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(kaisiBi, serviceSyuruiInt & serviceCode, KaigoSerchCode, KaigoServiceTani)
            If InStr(KaigoSerchCode, "特別指示減算") > 0 Then
                Exit Sub
            End If
        End If

        ' The same deduction check is applied to kind 13 entries.
        If serviceSyuruiInt = 13 Then
            Dim KaigoSerchCode As String = ""
            Dim KaigoServiceTani As Integer = 0
            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(kaisiBi, serviceSyuruiInt & serviceCode, KaigoSerchCode, KaigoServiceTani)
            If InStr(KaigoSerchCode, "特別指示減算") > 0 Then
                Exit Sub
            End If
        End If

        ' Kind 99 items priced per month are treated as month-level entries instead of daily ones.
        If serviceSyuruiInt = 99 And InStr(s99_SonotaTankaKubun, "月") > 0 Then
            is月対応 = True
        End If


        Dim tougetuDayNo As Integer
        ' Month-level items (monthly kind 99, kinds 17 and 67) all go to row 0; every other item
        ' goes to the row derived from its start date.
        If is月対応 = True Or serviceSyuruiInt = 17 Or serviceSyuruiInt = 67 Then  '交換日\対応
            tougetuDayNo = 0
        Else
            tougetuDayNo = fc.d日付関係.日付D_Int(kaisiBi)
        End If


        Dim rensaNo As Integer

        ' In time-order mode the entry is placed so the slots stay sorted by FromDate; otherwise
        ' it goes into the first free slot.
        If iIs時系列考慮 = True Then '時系列考慮
            Dim seikeiFlg As Boolean = False '整形した(このメソッドの最初の処理で、不要データを(あたかも)削除した)
            ' If slot 1 is empty the row has no entries yet, so the entry goes straight into slot
            ' 1.
            If UserCalendarData(tougetuDayNo, 1).serviceSyurui = 0 Then
                rensaNo = 1
            Else
                rensaNo = 1
                Do
                    ' A FromDate equal to the default date value marks an unused slot, so the
                    ' entry takes that slot.
                    If UserCalendarData(tougetuDayNo, rensaNo).FromDate = #12:00:00 AM# Then
                        seikeiFlg = True

                    ElseIf UserCalendarData(tougetuDayNo, rensaNo).FromDate > kaisiBi Then '挿入を行う。セル「rensaNo」に自データを移行する処理

                        ' Shifts occupied slots one place to the right, working from the end so
                        ' nothing is overwritten before it moves. For example, if slots 1 and 2
                        ' hold 9:00 and 14:00 and the new entry starts at 10:00, slot 1 is passed
                        ' over and at rensaNo 2 the 14:00 entry moves to slot 3, leaving slot 2
                        ' blank for the new entry.
                        For irensaNo_Counter As Integer = 16 To rensaNo Step -1

                            If UserCalendarData(tougetuDayNo, irensaNo_Counter).serviceSyurui <> 0 Then
                                ' Slot 16 has no right neighbour, so only slots 15 and lower are
                                ' moved.
                                If irensaNo_Counter = 16 Then

                                Else
                                    UserCalendarData(tougetuDayNo, irensaNo_Counter + 1) = UserCalendarData(tougetuDayNo, irensaNo_Counter)
                                    ' A fresh instance is needed so the shifted slot and the freed
                                    ' slot are not the same object.
                                    UserCalendarData(tougetuDayNo, irensaNo_Counter) = New c印刷_データ_カレンダ
                                End If

                                ' Ends the search with rensaNo pointing at the freed slot.
                                seikeiFlg = True

                            End If
                        Next
                    End If

                    If seikeiFlg = True Then Exit Do
                    rensaNo += 1
                Loop While rensaNo <= 16
                ' No position was found among the 16 slots, so the entry is dropped.
                If rensaNo > 16 Then
                    Exit Sub
                End If
            End If
        Else
            ' If no slot is free, the loop leaves rensaNo at 17, and that value is caught just
            ' below.
            For rensaNo = 1 To 16
                If UserCalendarData(tougetuDayNo, rensaNo).serviceSyurui = 0 Then
                    Exit For
                End If
            Next
            If rensaNo > 16 Then
                Exit Sub
            End If
        End If


        m小規模多機能サービス種別 = i小規模多機能サービス種別
        ' Kinds 17 and 67 always land in row 0, with ServiceTaikei "7" marking them as this
        ' category.
        If serviceSyuruiInt = 17 Or serviceSyuruiInt = 67 Then                ' 交換日、看取り介護加算
            UserCalendarData(tougetuDayNo, rensaNo).ServiceTaikei = "7"
            UserCalendarData(tougetuDayNo, rensaNo).serviceSyurui = serviceSyuruiInt
            UserCalendarData(tougetuDayNo, rensaNo).SyohinMei = SyohinMei
            UserCalendarData(tougetuDayNo, rensaNo).FromDate = kaisiBi
            UserCalendarData(tougetuDayNo, rensaNo).ToDate = syuryoBi

        ElseIf is月対応 Then                             ' 時間単価＝月

            ' Monthly kind 99 items use ServiceTaikei "8" and print the free-text name.
            UserCalendarData(tougetuDayNo, rensaNo).ServiceTaikei = "8"
            UserCalendarData(tougetuDayNo, rensaNo).serviceSyurui = serviceSyuruiInt
            UserCalendarData(tougetuDayNo, rensaNo).SyohinMei = s99_SonotaMeisyo
            UserCalendarData(tougetuDayNo, rensaNo).FromDate = kaisiBi
            UserCalendarData(tougetuDayNo, rensaNo).ToDate = syuryoBi

        Else
            ' In VB And binds tighter than Or, so kinds 73/75 count here only when isSyukuhaku is
            ' True, while kinds 38, 39, 27, 28 and 21 to 26 always count.
            Dim is入所訪問看護計画書 As Boolean = serviceSyuruiInt = 38 Or serviceSyuruiInt = 39 Or serviceSyuruiInt = 27 Or serviceSyuruiInt = 28 Or
                                                (serviceSyuruiInt = 73 Or serviceSyuruiInt = 75) And isSyukuhaku = True Or
                                                (serviceSyuruiInt >= 21 And serviceSyuruiInt <= 26)
            ' This is an Integer, so the Or below runs bitwise: True is -1 and -1 Or 1 is nonzero,
            ' while False Or 0 is 0, so it still acts as a plain condition.
            Dim is入所訪問介護準備 As Integer = If((serviceSyuruiInt = 76 Or serviceSyuruiInt = 77) AndAlso isSyukuhaku = True, 1, 0)

            If is入所訪問看護計画書 Or is入所訪問介護準備 Then
                ' Stay entries go into slot 0 of the day row, so a later stay entry for the same
                ' day overwrites this one; slot 0 is never touched by the slot searches.
                UserCalendarData(tougetuDayNo, 0).ServiceTaikei = "2"
                UserCalendarData(tougetuDayNo, 0).IsNyusyo = True
                UserCalendarData(tougetuDayNo, 0).FromDate = nyusyoBi
                UserCalendarData(tougetuDayNo, 0).ToDate = TaisyoBi

                If InStr(serviceSyurui, "介護予防") > 0 Then
                    ' InStr returns the position of the first character of the found text, and
                    ' adding 2 skips the first two characters. For example, "介護予防訪問介護" with the
                    ' match at position p gives "予防訪問介護".
                    UserCalendarData(tougetuDayNo, 0).serviceMeisyo = Mid(serviceSyurui, InStr(serviceSyurui, "介護予防") + 2)
                Else
                    ' Drops the first three characters of the kind text and keeps the rest as the
                    ' name.
                    UserCalendarData(tougetuDayNo, 0).serviceMeisyo = Mid(serviceSyurui, 4)

                End If

                ' An INI flag chooses between removing the dementia wording and shortening it.
                If PropIni.Printカレンダ_認知症印刷抑止 = True Then
                    UserCalendarData(tougetuDayNo, 0).serviceMeisyo _
                        = Replace(UserCalendarData(tougetuDayNo, 0).serviceMeisyo, "認知症対応型", "")
                    UserCalendarData(tougetuDayNo, 0).serviceMeisyo _
                        = Replace(UserCalendarData(tougetuDayNo, 0).serviceMeisyo, "共同生活介護", "共同生活")
                Else
                    UserCalendarData(tougetuDayNo, 0).serviceMeisyo _
                        = Replace(UserCalendarData(tougetuDayNo, 0).serviceMeisyo, "認知症対応型", "認知症")
                    UserCalendarData(tougetuDayNo, 0).serviceMeisyo _
                        = Replace(UserCalendarData(tougetuDayNo, 0).serviceMeisyo, "共同生活介護", "ＧＨ")
                End If


                ' Overnight entries under the small-multifunction licence get a fixed
                ' initial-addition label. The combined-service licence is checked first and takes
                ' priority over the kind number.
                If fc.Is小規模多機能版_認証済み = True Then
                    If isSyukuhaku Then
                        If fc.Is複合型サービス版_認証済み Then
                            UserCalendarData(tougetuDayNo, 0).serviceMeisyo = "複(初期加算)"
                        ElseIf serviceSyuruiInt = 73 Then
                            UserCalendarData(tougetuDayNo, 0).serviceMeisyo = "小(初期加算)"
                        ElseIf serviceSyuruiInt = 75 Then
                            UserCalendarData(tougetuDayNo, 0).serviceMeisyo = "予小(初期加算)"
                        End If
                    End If
                End If

            Else

                ' Ordinary service entries use ServiceTaikei "1" and take the slot chosen above.
                UserCalendarData(tougetuDayNo, rensaNo).ServiceTaikei = "1"
                UserCalendarData(tougetuDayNo, rensaNo).serviceCode = serviceCode
                UserCalendarData(tougetuDayNo, rensaNo).サービス名称 = serviceMeisyo  'Service9種のサービス名称
                UserCalendarData(tougetuDayNo, rensaNo).serviceSyurui = serviceSyuruiInt 'サービス大分類_時間判定用
                If InStr(serviceSyurui, "介護予防") > 0 Then
                    UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = Mid(serviceSyurui, InStr(serviceSyurui, "介護予防") + 2)
                    ' Val reads the leading digits of the kind text, so "75..." gives 75.
                    If Val(serviceSyurui) = 74 Then
                        UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = "予防認知症通所介護"
                    ElseIf Val(serviceSyurui) = 75 Then
                        UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = "予防小規模多機能"

                        If fc.Is小規模多機能版_認証済み Then
                            ' With the licence, the short name depends on the small-multifunction
                            ' category passed in.
                            UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(75, i小規模多機能サービス種別)
                        End If

                    End If

                Else
                    UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = Mid(serviceSyurui, 4)

                    If Val(serviceSyurui) = 72 Then
                        UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = "認知症対応通所介護"
                    ElseIf Val(serviceSyurui) = 73 Then
                        UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = "小規模多機能"

                        If fc.Is小規模多機能版_認証済み Then
                            UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(serviceSyuruiInt, i小規模多機能サービス種別)
                        End If

                    ElseIf Val(serviceSyurui) = 71 Then
                        UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = "夜間訪問"

                    ElseIf Val(serviceSyurui) = 13 Then
                        '訪問看護は医療或は介護の選択。
                        If mAdo_Welnolio.Is医療訪問看護_サービスコード(serviceCode) Then
                            ' Medical home-nursing codes get a marker appended to the name already
                            ' set above.
                            UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo & "(医)"
                        End If

                    ElseIf Val(serviceSyurui) = 99 Then
                        ' Kind 99 prints the caller-supplied free-text name instead of text cut
                        ' from the kind string.
                        UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = s99_SonotaMeisyo

                    ElseIf fc.ToInt(serviceSyurui, False) = 76 Then

                        UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = "定期巡回"
                        ' The suffix depends on the visit content stored on this instance when the
                        ' kind-76 check ran at the start of this call.
                        If 訪問介護看護_サービス内容.定期巡回_介護サービス = m定期巡回随時訪問介護看護_サービス内容 Then
                            UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo & "(介護)"
                        ElseIf 訪問介護看護_サービス内容.定期巡回_看護サービス = m定期巡回随時訪問介護看護_サービス内容 Then
                            UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo & "(看護)"
                        ElseIf 訪問介護看護_サービス内容.随時訪問_介護サービス = m定期巡回随時訪問介護看護_サービス内容 Then
                            UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo & "(随時・介)"
                        ElseIf 訪問介護看護_サービス内容.随時訪問_看護サービス = m定期巡回随時訪問介護看護_サービス内容 Then
                            UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo & "(随時・看)"
                        ElseIf 訪問介護看護_サービス内容.随時対応 = m定期巡回随時訪問介護看護_サービス内容 Then
                            UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo & "(対応)"

                        End If

                    ElseIf fc.ToInt(serviceSyurui, False) = 77 Then
                        UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = "複合型"
                        If fc.Is複合型サービス版_認証済み Then
                            ' The kind-77 short name comes from the same helper as kind 73/75,
                            ' using category 77.
                            UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(77, i小規模多機能サービス種別)
                            ' Expands the abbreviated visit words in the returned short name into
                            ' their full forms.
                            UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = Replace(UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo, "訪介", "訪問介護")
                            UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo = Replace(UserCalendarData(tougetuDayNo, rensaNo).serviceMeisyo, "訪看", "訪問看護")
                        End If
                    End If

                End If
                ' Only slot entries get the visit time span here; stay entries in slot 0 instead
                ' got nyusyoBi and TaisyoBi above.
                UserCalendarData(tougetuDayNo, rensaNo).FromDate = kaisiBi
                UserCalendarData(tougetuDayNo, rensaNo).ToDate = syuryoBi

            End If

        End If

    End Sub

End Class
