' Builds a service name from coded inputs and looks up its four-character service code in a master
' list, for the composite service and for medical home-visit nursing. Get_77_ServiceCode adds the
' care level, reduction suffixes and a day-proration marker to a base name, then matches it
' against the master record text from character 12 onward. InitServiceCodeTable_77 fills the code
' fields of c月間スケジュール77_複合型サービス by position, starting at the first master entry containing 加算.
' Get_03_ServiceCode_医療 builds a name in the same way from the fee category, the qualification,
' the visit count and the minutes, and matches it against the text after the last comma of each
' record. Errors come back in oMsg, and oCode stays empty.
Partial Module Ver4対応_サービスコード
#Region "Ver4対応新サービスコード"

  Public Sub Get_77_ServiceCode(ByVal serviceType As en.小規模多機能サービス種別, ByVal iYokaigodo As String,
                                ByVal iGenzanKubun As String, ByVal iHiwariNissu As Integer,
                                ByVal iStartTime As DateTime, ByVal iEndTime As DateTime,
                                ByVal iServiceGenzan As Boolean, ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)
    ' All three outputs are cleared first, so every early exit leaves oCode and oMeisyo empty.
    oMeisyo = ""
    oCode = ""
    oMsg = ""

    Dim basSvcName77 As String = "複合型サービス"
    Select Case iYokaigodo
      Case "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"
        ' Mid(s, Len(s)) takes only the last character, so "要介護３" gives "複合型サービス３".
        basSvcName77 &= Mid(iYokaigodo, Len(iYokaigodo))
      Case Else
        oMsg = "要介護度が不正(" & iYokaigodo & ")"
        Exit Sub
    End Select
    ' 初期加算 replaces the whole name and drops the care-level digit. 特別指示減算 keeps the digit. Neither
    ' gets any suffix.
    If serviceType = en.小規模多機能サービス種別.初期加算 Then
      basSvcName77 = "複合型初期加算"
    ElseIf serviceType = en.小規模多機能サービス種別.訪問看護特別指示減算 Then
      basSvcName77 = "複合型訪問看護特別指示減算" & Mid(iYokaigodo, Len(iYokaigodo))
    Else
      Dim suffix1 As String = ""
      If iServiceGenzan Then suffix1 = "・過少"
      Dim suffix2 As String = ""
      ' Worked example: iServiceGenzan True, a 区分 containing 欠, and isNullInt(iHiwariNissu) False
      ' give "複合型サービス３・欠・少・日割". When isNullInt is True, the result is "複合型サービス３・人欠・過少".
      If InStr(iGenzanKubun, "欠") > 0 Then
        If isNullInt(iHiwariNissu) Then
          suffix2 = "・人欠"
        Else
          suffix2 = "・欠"
          ' When the count is prorated by day, the under-provision suffix is shortened from ・過少 to
          ' ・少.
          If "" <> suffix1 Then suffix1 = "・少"
        End If
      ElseIf InStr(iGenzanKubun, "超") > 0 Then
        If isNullInt(iHiwariNissu) Then
          suffix2 = "・定超"
        Else
          suffix2 = "・超"
          If "" <> suffix1 Then suffix1 = "・少"
        End If
      Else
        ' With no 欠 or 超, no suffix2 is added. Only the shortening to ・少 can apply.
        If isNullInt(iHiwariNissu) Then
        Else
          If "" <> suffix1 Then suffix1 = "・少"
        End If
      End If
      ' The order is fixed: staffing suffix, then under-provision suffix, then ・日割 last. The
      ' master names must match this order exactly.
      basSvcName77 &= suffix2 & suffix1
      If isNullInt(iHiwariNissu) Then
      Else
        basSvcName77 &= "・日割"
      End If
    End If
    Dim cdRec As String
    For Each cdRec In Get介護保険マスタList(iStartTime, EnumサービスKind.複合型サービス)
      ' The code is the first four characters of the record, and the name runs from character 12.
      ' The match must be exact, and the first matching record wins.
      If basSvcName77 = Mid(cdRec, 12) Then
        oCode = Mid(cdRec, 1, 4)
        oMeisyo = basSvcName77
        Exit Sub
      End If
    Next
    ' This is reached only when no record matched, so oCode and oMeisyo stay empty.
    oMsg = "サービスコード取得不可"
  End Sub

  Public Sub InitServiceCodeTable_77()
    ' CType(Nothing, Date) passes Date.MinValue as the date.
    Dim sr() As String = Get介護保険マスタList(CType(Nothing, Date), EnumサービスKind.複合型サービス)
    Dim i As Integer = 0
    ' If no entry contains 加算, i ends at sr.Length and the first indexing below throws.
    For i = 0 To sr.Length - 1
      If InStr(sr(i), "加算") > 0 Then Exit For
    Next
    ' Each field takes the first four characters of the next record in turn. Any change to the
    ' master list's order or length moves every later code.
    c月間スケジュール77_複合型サービス.Code緊急時訪問看護加算 = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Code特別管理加算Ⅰ = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Code特別管理加算Ⅱ = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Code退院時共同指導加算 = Mid(sr(i), 1, 4) : i += 1
    ' The double increment skips the record that follows each 医療訪問看護減算 entry.
    c月間スケジュール77_複合型サービス.Code医療訪問看護減算１ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code医療訪問看護減算２ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code医療訪問看護減算３ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code医療訪問看護減算４ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code医療訪問看護減算５ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    ' From here the steps go back to one record per field.
    c月間スケジュール77_複合型サービス.Code訪問看護特別指示減算１ = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Code訪問看護特別指示減算２ = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Code訪問看護特別指示減算３ = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Code訪問看護特別指示減算４ = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Code訪問看護特別指示減算５ = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Codeターミナルケア加算 = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Codeサービス提供体制加算Ⅰ = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Codeサービス提供体制加算Ⅱ = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Codeサービス提供体制加算Ⅲ = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Code処遇改善加算Ⅰ = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Code処遇改善加算Ⅱ = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Code処遇改善加算Ⅲ = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Code認知症加算Ⅰ = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Code認知症加算Ⅱ = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Code事業開始時支援加算 = Mid(sr(i), 1, 4) : i += 1
    c月間スケジュール77_複合型サービス.Code初期加算 = Mid(sr(i), 1, 4) : i += 1
    ' Each 市町村独自加算 entry is again followed by one skipped record.
    c月間スケジュール77_複合型サービス.Code市町村独自加算１ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算２ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算３ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算４ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算５ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算６ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算７ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算８ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算９ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算１０ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算１１ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算１２ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算１３ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算１４ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算１５ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算１６ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算１７ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算１８ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算１９ = Mid(sr(i), 1, 4) : i += 1 : i += 1
    c月間スケジュール77_複合型サービス.Code市町村独自加算２０ = Mid(sr(i), 1, 4) : i += 1 : i += 1
  End Sub

  '   oCode に 4桁サービスコードを返す
  Public Sub Get_03_ServiceCode_医療(ByVal iDate As Date,
                                    ByVal i療養費区分 As String, ByVal i資格コード As String,
                                    ByVal i回数 As Integer,
                                    ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, Optional i提供時間Minute As Integer = 0)
    oMeisyo = ""
    oCode = ""
    oMsg = ""

    ' The name grows in stages: base name, Roman numeral, qualification suffix, day-count bracket,
    ' minutes bracket, then 3人以上.
    Dim basSvcName As String = "基本療養費"
    Dim basSvcName2 As String
    Dim is精神 As Boolean = False
    If 0 < InStr(i療養費区分, "精神") Then
      ' With 精神, a category of Ⅱ or Ⅳ uses 精神基本療養費 and any other uses 精神療養費. For example, "精神Ⅲ"
      ' becomes "精神療養費Ⅲ".
      If 0 < InStr(i療養費区分, "Ⅱ") OrElse 0 < InStr(i療養費区分, "Ⅳ") Then
        basSvcName = "精神基本療養費"
      Else
        basSvcName = "精神療養費"
      End If
      is精神 = True
    End If
    ' The numerals are tested in the order Ⅰ to Ⅳ, and the first one found wins.
    If 0 < InStr(i療養費区分, "Ⅰ") Then
      basSvcName &= "Ⅰ"
    ElseIf 0 < InStr(i療養費区分, "Ⅱ") Then
      basSvcName &= "Ⅱ"
    ElseIf 0 < InStr(i療養費区分, "Ⅲ") Then
      basSvcName &= "Ⅲ"
    ElseIf 0 < InStr(i療養費区分, "Ⅳ") Then
      basSvcName &= "Ⅳ"
    Else
      ' Without a numeral, only the information-provision and terminal-care names are accepted,
      ' and each replaces the whole name.
      If 0 < InStr(i療養費区分, "提供療養費") Then
        basSvcName = "訪問看護情報提供療養費"
      ElseIf 0 < InStr(i療養費区分, "ターミナル") Then
        basSvcName = "訪問看護ターミナルケア療養費"
      Else
        oMsg = "療養費区分が不正"
        Exit Sub
      End If
    End If
    Dim cntTarget As Boolean = False
    Dim basSvcName3准看 As Boolean = False
    ' cntTarget marks the names that take the day-count bracket: Ⅰ and Ⅲ for 精神, and Ⅰ and Ⅱ
    ' otherwise.
    If is精神 Then
      If (0 < InStr(basSvcName, "Ⅰ")) OrElse (0 < InStr(basSvcName, "Ⅲ")) Then
        cntTarget = True
      End If
      If "" <> i資格コード Then
        If 0 < InStr(i資格コード, "准") Then
          basSvcName &= "准看"
        ElseIf 0 < InStr(i資格コード, "作") Then
          basSvcName &= "ＯＴ"
        Else
          basSvcName &= "正看"
        End If
      Else
        ' An empty qualification sets basSvcName3准看. The check further down then ends the method
        ' with 資格区分が不正, unless the name is information-provision or terminal-care.
        If basSvcName = "精神基本療養費Ⅱ" Then
          basSvcName = "精神基本療養費Ⅱ正看"
        ElseIf basSvcName = "精神基本療養費Ⅳ" Then
          basSvcName = "精神基本療養費Ⅳ正看"
        End If
        basSvcName3准看 = True
      End If
    Else
      If 0 < InStr(basSvcName, "Ⅰ") OrElse 0 < InStr(basSvcName, "Ⅱ") Then
        cntTarget = True
      End If
      ' The information-provision and terminal-care names never get a qualification suffix.
      If ("" <> i資格コード) _
        AndAlso ("訪問看護情報提供療養費" <> basSvcName) AndAlso ("訪問看護ターミナルケア療養費" <> basSvcName) Then
        ' The がん看 and 褥瘡看 names clear cntTarget, so they get no day-count bracket.
        If 0 < InStr(i資格コード, "が") Then
          basSvcName &= "がん看"
          cntTarget = False
        ElseIf 0 < InStr(i資格コード, "褥") Then
          basSvcName &= "褥瘡看"
          cntTarget = False
        ElseIf 0 < InStr(i資格コード, "准") Then
          basSvcName &= "准看"
        ElseIf 0 < InStr(i資格コード, "理") Then
          basSvcName &= "ＰＴ等"
        Else
          basSvcName &= "正看"
        End If
      Else
        If basSvcName = "基本療養費Ⅲ" Then
          basSvcName = "基本療養費Ⅲ正看"
        End If
        basSvcName3准看 = True
      End If
    End If
    Debug.Print(basSvcName)
    If basSvcName3准看 AndAlso basSvcName <> "訪問看護情報提供療養費" AndAlso basSvcName <> "訪問看護ターミナルケア療養費" Then
      oMsg = "資格区分が不正"
    Else
      If cntTarget Then
        ' Worked examples: non-精神 Ⅰ with 正 and 回数 5 gives "基本療養費Ⅰ正看(４日以上)". 精神 Ⅰ with 准, 回数 2 and
        ' the default of 0 minutes gives "精神療養費Ⅰ准看(３日まで)30分未満".
        If 4 <= i回数 Then
          basSvcName &= "(４日以上)"
        Else
          basSvcName &= "(３日まで)"
        End If
        If is精神 Then
          If i提供時間Minute < 30 Then
            basSvcName &= "30分未満"
          Else
            basSvcName &= "30分以上"
          End If
        End If
      End If
      If 0 < InStr(i療養費区分, "３人以上") Then
        basSvcName &= "３人以上"
      End If
      Dim r() As String = 国保連サービスコード.get医療訪問看護サービスコードリスト(iDate)
      Dim i As Integer
      For i = 0 To r.Length - 1
        ' The name to match is the text after the last comma of the record, and the code is its
        ' first four characters.
        basSvcName2 = Mid(r(i), InStrRev(r(i), ",") + 1)
        If basSvcName2 = basSvcName Then
          oCode = Mid(r(i), 1, 4)
          oMeisyo = basSvcName
          Debug.Print(String.Format("{0}:{1}", oCode, basSvcName))
          Exit Sub
        End If
      Next
      ' When nothing matches, all outputs stay empty and no message is set, so an empty oCode is
      ' the only sign of failure.
      oMeisyo = oMeisyo
    End If
  End Sub
  Public Function get医療サービス名称Byコード(serviceCode As String) As String
    Dim sr() As String = 国保連サービスコード.dictServiceCodeTable_03医療(serviceCode)
    ' ReDim Preserve copies into a new array of exactly three elements. A shorter entry makes
    ' sr(2) Nothing, and a longer one is cut to three elements.
    ReDim Preserve sr(2)
    Return sr(2)
  End Function
#End Region
End Module
