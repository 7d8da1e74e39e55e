' Validates a fixed-width bank-transfer text file that arrives as an array of record strings, one
' record per element. The first character of each record marks it as a header (1), data (2),
' trailer (8) or end (9) record. f_Verfiyファイルのレコード整合性 first checks record order and length over
' the whole file. The private f_verifySub振替用または消込用Textファイル then hands each record to the matching
' field checker and stops at the first failure. The two public entry points differ only in a mode
' flag, which is stored on the collection-agent object and changes how the trailer's result fields
' are checked.
Partial Public Class cV4_データ_売掛入金
  Inherits cデータ_基本


  ''' <summary>
  ''' 1 - 1Recordの２０項目チェック
  ''' 2 - レコードの長さのチェック
  ''' </summary>
  ''' <param name="i読込み直後のレコード"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Shared Function f_Verfiyファイルのレコード整合性(ByVal i読込み直後のレコード() As String, ByVal isメッセージ表示 As Boolean) As c集金代行業者_エラーチェック情報
    Dim strError As String
    Dim i As Integer
    Dim strDataRecord As String
    Dim strレコード名 As String
    Dim ret As New c集金代行業者_エラーチェック情報
    Dim strExpaln As String
    Dim bhead As Boolean
    Dim bdata As Boolean
    Dim btrailer As Boolean
    Dim bend As Boolean

    bhead = False
    bdata = False
    btrailer = False
    bend = False

    ' Each element is one record, and with no elements the loop is skipped and the result is OK.
    ' The four flags record which kinds have been seen, and each case rejects a kind that arrives
    ' out of order: 1,2,2,8,9 passes, while 1,8 fails at the trailer because no data record came
    ' first.
    For i = 0 To i読込み直後のレコード.Length - 1
      strDataRecord = i読込み直後のレコード(i)
      strレコード名 = "(不明)"

      ' Resets the check context at the top of each record; each recognised case then restarts it
      ' with the record's name and 1-based line number i + 1.
      ret.s_チェック開始("", "", 0, 0, 0, 0)
      Select Case Mid(strDataRecord, 1, 1)

        Case "1"
          strレコード名 = "ヘッダ・レコード"
          ret.s_チェック開始(strレコード名, strDataRecord, i + 1, 0, 0, 0)
          '２度目のヘッダを検出 または 順が逆転
          If bhead OrElse bdata OrElse btrailer OrElse bend Then
            ' A header is accepted only when nothing has been seen yet, so it must be the first
            ' record and can appear just once. The message lists each kind already seen as あり or
            ' なし.
            ret.NG("の整合性が取れていません。" _
                   & " ヘッダ:" & CStr(IIf(bhead, "あり", "なし")) _
                   & " データ:" & CStr(IIf(bdata, "あり", "なし")) _
                   & " トレーラ:" & CStr(IIf(btrailer, "あり", "なし")) _
                   & " エンド:" & CStr(IIf(bend, "あり", "なし")), isメッセージ表示)
            Return ret
          End If
          bhead = True
        Case "2"
          strレコード名 = "データ・レコード"
          ret.s_チェック開始(strレコード名, strDataRecord, i + 1, 0, 0, 0)
          '先頭がヘッダではない または 順が逆転
          If bhead = False OrElse btrailer OrElse bend Then
            ' Any number of data records may follow the header, but none may come after a trailer
            ' or end record.
            ret.NG("の整合性が取れていません。" _
                   & " ヘッダ:" & CStr(IIf(bhead, "あり", "なし")) _
                   & " データ:" & CStr(IIf(bdata, "あり", "なし")) _
                   & " トレーラ:" & CStr(IIf(btrailer, "あり", "なし")) _
                   & " エンド:" & CStr(IIf(bend, "あり", "なし")), isメッセージ表示)
            Return ret
          End If
          bdata = True
        Case "8"
          strレコード名 = "トレーラ・レコード"
          ret.s_チェック開始(strレコード名, strDataRecord, i + 1, 0, 0, 0)
          '先頭がヘッダではない or データなし または 重複 順が逆転
          If bhead = False OrElse bdata = False OrElse btrailer OrElse bend Then
            ' The trailer needs a header and at least one data record before it, and may appear
            ' once.
            ret.NG("の整合性が取れていません。" _
                   & " ヘッダ:" & CStr(IIf(bhead, "あり", "なし")) _
                   & " データ:" & CStr(IIf(bdata, "あり", "なし")) _
                   & " トレーラ:" & CStr(IIf(btrailer, "あり", "なし")) _
                   & " エンド:" & CStr(IIf(bend, "あり", "なし")), isメッセージ表示)
            Return ret
          End If
          btrailer = True
        Case "9"
          strレコード名 = "エンド・レコード"
          ret.s_チェック開始(strレコード名, strDataRecord, i + 1, 0, 0, 0)
          '先頭がヘッダではない or データなし または 順が逆転 重複
          If bhead = False OrElse bdata = False OrElse btrailer = False OrElse bend Then
            ' The end record needs a header, data and a trailer before it, and may appear once.
            ret.NG("の整合性が取れていません。" _
                   & " ヘッダ:" & CStr(IIf(bhead, "あり", "なし")) _
                   & " データ:" & CStr(IIf(bdata, "あり", "なし")) _
                   & " トレーラ:" & CStr(IIf(btrailer, "あり", "なし")) _
                   & " エンド:" & CStr(IIf(bend, "あり", "なし")), isメッセージ表示)
            Return ret
          End If
          bend = True
          strレコード名 = "エンド・レコード"
        Case Else
          ' After the end record, a single character with code 26 (the ^Z the comment names) is
          ' accepted. Marking the result OK makes the length test below skip it, because that test
          ' runs only while the result is not OK. Any other unrecognised first character, or a ^Z
          ' before the end record, fails and shows the record in angle brackets.
          If bend AndAlso 1 = Len(strDataRecord) AndAlso 26 = Asc(strDataRecord) Then
            'ただし３つのファイルは最後に＾Zを含む ※楽天以外OK
            ret.OK()
          Else
            '存在しないレコード名
            ret.s_チェック開始(strレコード名, strDataRecord, i + 1, 0, 0, 0)
            ret.NG("なレコードが存在します。" & vbCr & "<" & strDataRecord & ">", isメッセージ表示)
            Return ret
          End If
      End Select

      If ret.isチェックOK = False Then
        ' Every recognised record must be exactly 120 bytes as counted by fc.s文字関係.LenB, so the
        ' limit is in bytes, not characters.
        If 120 <> fc.s文字関係.LenB(strDataRecord) Then
          ret.s_チェック開始(strレコード名, strDataRecord, i + 1, 0, 0, 0)
          strExpaln = ""
          If "2" = Mid(strDataRecord, 1, 1) Then
            ' The header must sit at index 0, so a data record at zero-based index i is the i-th
            ' data record; for example, index 3 is reported as the 3rd.
            strExpaln = " (データレコード " & i & " 件目)"
          End If
          ret.NG(String.Format("レコード長が120バイトではありません。 - {0}バイト" & strExpaln, fc.s文字関係.LenB(strDataRecord)), isメッセージ表示)
          Return ret
        End If
      Else
        Continue For
      End If
    Next
    ' Only order and length are checked here; field contents are left to the per-kind checkers.
    Return ret.OK
  End Function

  Public Shared Function f_Verify自動引落し_振替依頼出力用Textファイル(ByVal i集金代行業者 As c集金代行業者_0基本, ByVal i振替データList() As String, ByVal isメッセージ表示 As Boolean) As c集金代行業者_エラーチェック情報
    'サブResult
    Dim ret As c集金代行業者_エラーチェック情報

    ' Passes False as the mode, so the trailer's transferred and failed fields use the agent's own
    ' footer checks and the sum checks are skipped.
    ret = f_verifySub振替用または消込用Textファイル(i集金代行業者, i振替データList, False, isメッセージ表示)
    Return ret
  End Function

  ''' <summary>
  ''' 要meCollection
  ''' </summary>
  ''' <param name="i振替データList"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Shared Function f_Verify自動引落し_振替結果消込用Textファイル(ByVal i集金代行業者 As c集金代行業者_0基本, ByVal i振替データList() As String, ByVal isメッセージ表示 As Boolean) As c集金代行業者_エラーチェック情報
    'サブResult
    Dim ret As c集金代行業者_エラーチェック情報

    ' Passes True as the mode, so all four trailer result fields must be digits and must add up to
    ' the totals.
    ret = f_verifySub振替用または消込用Textファイル(i集金代行業者, i振替データList, True, isメッセージ表示)

    Return ret
  End Function


  Private Shared Function f_verifySub振替用または消込用Textファイル(ByVal i集金代行業者 As c集金代行業者_0基本, ByVal i振替データList() As String, ByVal is消込み用Text書き出し As Boolean, ByVal isメッセージ表示 As Boolean) As c集金代行業者_エラーチェック情報
    Dim i As Integer
    Dim strDataRecord As String
    Dim i削除レコード数 As Integer

    ' The mode is stored on the agent object instead of being passed down, and the trailer checker
    ' reads it from there. It must therefore be set before any record is checked.
    i集金代行業者.mIs消込みTextとしての項目チェック = is消込み用Text書き出し

    'サブResult
    Dim ret As New c集金代行業者_エラーチェック情報

    ' The structural check runs first, so the loop can rely on the header being at index 0, the
    ' data records coming before the trailer, and every record being 120 bytes.
    ret = f_Verfiyファイルのレコード整合性(i振替データList, isメッセージ表示)
    If ret.isチェックOK Then
    Else
      Return ret
    End If
    For i = 0 To i振替データList.Length - 1
      strDataRecord = i振替データList(i)

      ' A trailing ^Z matches no case and leaves ret from the previous record, which is already
      ' OK, so it does not change the result.
      Select Case Mid(strDataRecord, 1, 1)
        Case "1"
          ret = f_Verify自動引落し振替用Textファイル_1_Header部(i集金代行業者, i + 1, strDataRecord, isメッセージ表示)
        Case "2"
          ret = f_Verify自動引落し振替用Textファイル_2_Data部(i集金代行業者, i + 1, strDataRecord, isメッセージ表示)

        Case "8"
          'データレコード数チェック 
          i削除レコード数 = i - 1
          ' The expected data count is i - 1, because the header takes index 0 and data records
          ' fill indices 1 to i - 1. For 1,2,2,2,8 the trailer is at index 4, so three data
          ' records are expected.
          ret = f_Verify自動引落し振替用Textファイル_8_Trailer部(i集金代行業者, i + 1, strDataRecord, i削除レコード数, isメッセージ表示)

        Case "9"
          ret = f_Verify自動引落し振替用Textファイル_9_End部(i + 1, strDataRecord, isメッセージ表示)
      End Select

      If ret.isチェックOK Then
      Else
        Exit For
      End If
    Next
    ' Returns the result of the last record checked, which is the failing one when the loop exits
    ' early.
    Return ret
  End Function

  ''' <summary>
  ''' Checks the header fields in order, each field starting where the previous one ended. The
  ''' number passed to f_Forward次のフィールドへ is the width of the field moved to, for example 4 for the
  ''' 4-digit bank code and 3 for the branch code. With the leading type character these widths
  ''' total 103 bytes, leaving 17 bytes of the record for the trailing blank area checked last. A
  ''' failed field returns NG at once with its value, so later fields are not examined.
  ''' </summary>
  Public Shared Function f_Verify自動引落し振替用Textファイル_1_Header部(ByVal i集金代行業者 As c集金代行業者_0基本, _
                                             ByVal i行番号 As Integer, _
                                             ByVal iレコード As String, ByVal isメッセージ表示 As Boolean) As c集金代行業者_エラーチェック情報

    Dim iStartPos As Integer
    Dim strBank As String
    'サブResult
    Dim ret As New c集金代行業者_エラーチェック情報

    iStartPos = 2
    ' The cursor starts at byte 2, just after the record type, on a 2-character field that must
    ' hold the kind code "91".
    ret.s_チェック開始("【ヘッダ・レコード】", iレコード, i行番号, 2, 2, iStartPos)

    '----------------------------------------------------項目チェック
    If "91" = ret.f_Getフィールド値() Then
    Else
      Return ret.NG(String.Format("《種別コード》が「91」ではありません。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(1)
    ' Each agent supplies the check kind for each field through its f_Check_ methods, and
    ' is項目チェックOK applies that kind to the current field value.
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_ヘッダ_コード区分, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《コード区分》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(10)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_ヘッダ_自社_委託者コード, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《委託者コード》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(20)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_ヘッダ_自社_委託者名カナ上, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《委託者名カナ(上)》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(20)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_ヘッダ_自社_委託者名カナ下, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《委託者名カナ(下)》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(4)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_ヘッダ_振替日, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《引落日》が「月日(数字)」ではありません。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(4)
    ' The bank code is kept so that the branch-code and trailing-blank checks can make an
    ' exception for "9900".
    strBank = Mid(ret.f_Getフィールド値(), 1, iStartPos)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_ヘッダ_自社_銀行コード, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("4桁の《銀行コード》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(15)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_ヘッダ_自社_銀行名カナ, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《銀行名カナ》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(3)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_ヘッダ_自社_支店コード, i集金代行業者) Then
    Else
      ' A failed branch-code check is let through only when the bank is "9900" and the branch is
      ' "000".
      If "9900" = strBank AndAlso "000" = ret.f_Getフィールド値() Then
      Else
        Return ret.NG(String.Format("3桁の《支店コード》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
      End If
    End If

    iStartPos = ret.f_Forward次のフィールドへ(15)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_ヘッダ_自社_支店名カナ, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《支店名カナ》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(1)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_ヘッダ_自社_預金種目, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《預金種目》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(7)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_ヘッダ_自社_口座番号, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《口座番号》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If
    ' f_Getフィールド値(True) is used for the remainder of the record after the account number. It must
    ' be blank, except that bank "9900" allows any content there.
    If "" = Trim(ret.f_Getフィールド値(True)) Then
    Else
      If "9900" = strBank Then
      Else
        Return ret.NG(String.Format("最終の《余白》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値(True)), isメッセージ表示)
      End If
    End If
    Return ret.OK
  End Function

  ''' <summary>
  ''' Checks a data record the same way. The widths 4+15+3+15+4+1+7+30+10+1+20+1 plus the type
  ''' character total 112 bytes, leaving the last 8 bytes as the trailing blank area.
  ''' </summary>
  Public Shared Function f_Verify自動引落し振替用Textファイル_2_Data部(ByVal i集金代行業者 As c集金代行業者_0基本, ByVal i行番号 As Integer, _
                                               ByVal iレコード As String, ByVal isメッセージ表示 As Boolean) As c集金代行業者_エラーチェック情報

    Dim iStartPos As Integer
    Dim bankstr As String
    Dim strDataフィールド値 As String
    'サブResult
    Dim ret As New c集金代行業者_エラーチェック情報

    ' The first field is the 4-byte bank code right after the type character. Its value is kept in
    ' strDataフィールド値 for the "9900" branch exception below.
    iStartPos = 4
    ret.s_チェック開始("【データ・レコード】", iレコード, i行番号, 2, 2, iStartPos)

    '----------------------------------------------------項目チェック
    strDataフィールド値 = ret.f_Getフィールド値()
    If is項目チェックOK(strDataフィールド値, iStartPos, i集金代行業者.f_Check_データ_利用者_銀行コード, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《銀行コード》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(15)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_データ_利用者_銀行名カナ, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《銀行名カナ》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(3)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_データ_利用者_支店コード, i集金代行業者) Then
    Else
      ' This is the same exception as in the header: bank "9900" may carry branch "000" even when
      ' the agent's branch check rejects it.
      If "9900" = strDataフィールド値 AndAlso "000" = ret.f_Getフィールド値() Then
      Else
        Return ret.NG(String.Format("《支店コード》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
      End If
    End If

    iStartPos = ret.f_Forward次のフィールドへ(15)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_データ_利用者_支店名カナ, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《支店名カナ》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(4)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_データ_利用者_余白, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《余白》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(1)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_データ_利用者_預金種目, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《預金種目コード》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(7)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_データ_利用者_口座番号, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《口座番号》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(30)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_データ_利用者_預金者名カナ, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《預金者名カナ》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(10)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_データ_利用者_引落金額, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《引落し金額》が「数字10桁」でないか「0」です。 " & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(1)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_データ_利用者_新規コード, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《新規コード》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(20)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_データ_利用者_顧客番号, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《顧客番号》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    'KeyManagerして項目チェック
    i集金代行業者.f_Invoke消込み用Text_項目チェック_2データ部(iレコード)

    ' The agent is given the whole record through f_Invoke消込み用Text_項目チェック_2データ部 before
    ' _p消込み用Text_FK_利用者を顧客番号から取得 is read, so that call must come first.
    bankstr = Trim(i集金代行業者._p消込み用Text_FK_利用者を顧客番号から取得)
    ' The trimmed value must be "KY" followed by a number above zero: "KY123" passes, while "KY0"
    ' or "AB12" fails. The error shows the customer-number field, because the cursor has not moved
    ' past it yet.
    If "KY" = Mid(bankstr, 1, 2) AndAlso 0 < fc.ToInt(Mid(bankstr, 3), False) Then
    Else
      Return ret.NG(String.Format("《顧客番号》から利用者Keyが抽出できませんでした。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    ' The result code is the last 1-byte field, and the 8 bytes after it must be blank, with no
    ' bank exception here.
    iStartPos = ret.f_Forward次のフィールドへ(1)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, i集金代行業者.f_Check_データ_利用者_振替結果コード, i集金代行業者) Then
    Else
      Return ret.NG(String.Format("《振替結果コード》が不正です。" & vbCr & " エラー<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    If "" = Trim(ret.f_Getフィールド値(True)) Then
    Else
      Return ret.NG(String.Format("最終の《余白》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値(True)), isメッセージ表示)
    End If
    Return ret.OK
  End Function

  ''' <summary>
  ''' Checks a trailer, whose fields alternate between 6-byte counts and 12-byte amounts: total,
  ''' transferred, then failed. Together with the type character they take 55 bytes, leaving 65
  ''' blank. The total count is compared with iデータ_レコード数 passed in by the caller.
  ''' </summary>
  Public Shared Function f_Verify自動引落し振替用Textファイル_8_Trailer部(ByVal i集金代行業者 As c集金代行業者_0基本, ByVal i行番号 As Integer, _
                                                ByVal iレコード As String, ByVal iデータ_レコード数 As Integer, ByVal isメッセージ表示 As Boolean) As c集金代行業者_エラーチェック情報

    Dim iStartPos As Integer
    'サブResult
    Dim ret As New c集金代行業者_エラーチェック情報
    Dim en項目チェック As c集金代行業者_0基本.en項目チェック
    Dim i項目件数 As Integer, i項目金額 As Integer
    Dim i項目振済件数 As Integer, i項目振済金額 As Integer
    Dim i項目不能件数 As Integer, i項目不能金額 As Integer

    i項目件数 = 0
    i項目金額 = 0
    i項目振済件数 = 0
    i項目振済金額 = 0
    i項目不能件数 = 0
    i項目不能金額 = 0

    iStartPos = 6
    ' The cursor starts at byte 2 on the 6-byte total count.
    ret.s_チェック開始("【トレーラ・レコード】", iレコード, i行番号, 2, 2, iStartPos)
    '----------------------------------------------------項目チェック
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, c集金代行業者_0基本.en項目チェック.全て数字のみOK, i集金代行業者) Then
      i項目件数 = fc.ToInt(ret.f_Getフィールド値, False)
      '１まず合計件数の整合性チェック
      If iデータ_レコード数 <> i項目件数 Then
        ' With three data records, a total field of "000003" passes and "000004" fails here.
        Return ret.NG(String.Format("《合計件数》が「データ・レコード」 件数と一致しません。" & vbCr & " エラー値 件数{0}に対しデータレコード数{1}", i項目件数, iデータ_レコード数), isメッセージ表示)
      End If
    Else
      Return ret.NG(String.Format("《合計件数》が「数字」ではありません。" & vbCr & " エラー値{0}", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(12)
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, c集金代行業者_0基本.en項目チェック.全て数字のみOK, i集金代行業者) Then
      i項目金額 = fc.ToInt(ret.f_Getフィールド値, False)
    Else
      Return ret.NG(String.Format("《合計金額》が「数字」ではありません。" & vbCr & " エラー値{0}", ret.f_Getフィールド値()), isメッセージ表示)
    End If


    iStartPos = ret.f_Forward次のフィールドへ(6)
    ' The check kind starts as digits-only. In reconciliation mode it stays that way for all four
    ' result fields. In request mode it is replaced by the agent's own footer check before each
    ' field is tested.
    en項目チェック = c集金代行業者_0基本.en項目チェック.全て数字のみOK

    If i集金代行業者.mIs消込みTextとしての項目チェック Then
      '１回目の消込み処理の場合
    Else
      'データレコードが消された後の支払い依頼Textファイル(同一コードでの対象レイアウトとの重複Check)
      en項目チェック = i集金代行業者.f_Check_フッタ_振替済み_件数()
    End If

    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, en項目チェック, i集金代行業者) Then
      i項目振済件数 = fc.ToInt(ret.f_Getフィールド値, False)
    Else
      ' The message says 数字 when digits were expected and 空白 for any other kind the agent returns.
      Return ret.NG(String.Format("《振替済件数》が「" & IIf(en項目チェック = c集金代行業者_0基本.en項目チェック.全て数字のみOK, "数字", "空白") & "」ではありません。" & vbCr & " エラー値{0}", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(12)
    If i集金代行業者.mIs消込みTextとしての項目チェック Then
      '１回目の消込み処理の場合
    Else
      'データレコードが消された後の支払い依頼Textファイル(同一コードでの対象レイアウトとの重複Check)
      en項目チェック = i集金代行業者.f_Check_フッタ_振替済み_金額()
    End If

    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, en項目チェック, i集金代行業者) Then
      i項目振済金額 = fc.ToInt(ret.f_Getフィールド値, False)
    Else
      Return ret.NG(String.Format("《振替済金額》が「" & IIf(en項目チェック = c集金代行業者_0基本.en項目チェック.全て数字のみOK, "数字", "空白") & "」ではありません。" & vbCr & " エラー値{0}", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(6)
    If i集金代行業者.mIs消込みTextとしての項目チェック Then
      '１回目の消込み処理の場合
    Else
      'データレコードが消された後の支払い依頼Textファイル(同一コードでの対象レイアウトとの重複Check)
      en項目チェック = i集金代行業者.f_Check_フッタ_振替不能_件数()
    End If
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, en項目チェック, i集金代行業者) Then
      i項目不能件数 = fc.ToInt(ret.f_Getフィールド値, False)
    Else
      Return ret.NG(String.Format("《振替不能件数》が「" & IIf(en項目チェック = c集金代行業者_0基本.en項目チェック.全て数字のみOK, "数字", "空白") & "」ではありません。" & vbCr & " エラー値{0}", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    iStartPos = ret.f_Forward次のフィールドへ(12)
    If i集金代行業者.mIs消込みTextとしての項目チェック Then
      '１回目の消込み処理の場合
    Else
      'データレコードが消された後の支払い依頼Textファイル(同一コードでの対象レイアウトとの重複Check)
      en項目チェック = i集金代行業者.f_Check_フッタ_振替不能_金額()
    End If
    If is項目チェックOK(ret.f_Getフィールド値, iStartPos, en項目チェック, i集金代行業者) Then
      i項目不能金額 = fc.ToInt(ret.f_Getフィールド値, False)
    Else
      Return ret.NG(String.Format("《振替不能金額》が「" & IIf(en項目チェック = c集金代行業者_0基本.en項目チェック.全て数字のみOK, "数字", "空白") & "」ではありません。" & vbCr & " エラー値{0}", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    '------------------------------
    'そこまでがチェックOKならば、合計件数の整合性をチェックする
    If i集金代行業者.mIs消込みTextとしての項目チェック Then
      '消込み用Textとしてフッターのチェックを行うのならチェック
      If i項目件数 = i項目振済件数 + i項目不能件数 Then
      Else
        ' In reconciliation mode the total count must equal transferred plus failed: a total of 5
        ' with 3 transferred and 2 failed passes.
        Return ret.NG(String.Format("《合計件数》が「振替済 ＋ 振替不能」件数と一致しません。" & vbCr & " エラー値 合計件数{0}に対し、振替済み{1}件、振替不能{2}件", i項目件数, i項目振済件数, i項目不能件数), isメッセージ表示)
      End If
      ' Amounts follow the same rule, so a total of 10000 against 7000 transferred and 2000 failed
      ' is rejected.
      If i項目金額 = i項目振済金額 + i項目不能金額 Then
      Else
        Return ret.NG(String.Format("《合計金額》が「振替済 ＋ 振替不能」金額と一致しません。" & vbCr & " エラー値 合計金額{0:#,0}円に対し、振替済み{1:#,0}円、振替不能{2:#,0}円", i項目金額, i項目振済金額, i項目不能金額), isメッセージ表示)
      End If
    End If

    ' The remaining 65 bytes must be blank in both modes.
    If "" = Trim(ret.f_Getフィールド値(True)) Then
    Else
      Return ret.NG(String.Format("最終の《余白》が不正です。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値(True)), isメッセージ表示)
    End If
    Return ret.OK
  End Function

  ''' <summary>
  ''' Checks the end record, whose only field is its first byte, which must be "9". The cursor
  ''' starts at byte 1 with width 1 because the record type is itself the field, and the structural
  ''' check has already required the record to be 120 bytes.
  ''' </summary>
  Public Shared Function f_Verify自動引落し振替用Textファイル_9_End部(ByVal i行番号 As Integer, _
                                            ByVal iレコード As String, ByVal isメッセージ表示 As Boolean) As c集金代行業者_エラーチェック情報

    Dim iStartPos As Integer
    'サブResult
    Dim ret As New c集金代行業者_エラーチェック情報

    iStartPos = 1
    ret.s_チェック開始("【エンド・レコード】", iレコード, i行番号, 1, 1, iStartPos)

    '----------------------------------------------------項目チェック
    If "9" = ret.f_Getフィールド値() Then
    Else
      Return ret.NG(String.Format("《エンドレコード》ではありません。" & vbCr & " エラー値<{0}>", ret.f_Getフィールド値()), isメッセージ表示)
    End If

    Return ret.OK
  End Function

End Class
