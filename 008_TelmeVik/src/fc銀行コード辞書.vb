' Looks up banks and branches from per-bank string tables made of code, reading and name triplets.
' Each table is reached through a bankListProc delegate taken from bankProcList by the integer
' form of the bank code. bankSub reads the first character of its argument to choose a mode: a
' leading tab lists branches filtered by reading, a leading line feed returns the bank row, and
' anything else looks up one branch code exactly. The public methods split the tab- and
' CRLF-separated text into sorted c銀行情報 arrays or ByRef name strings. Option Strict Off lets the
' Double from Val narrow silently into Integer bank numbers.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic

Partial Public Class fc銀行コード辞書

#Region "基本1(メソッド 銀行リスト)"

''' <summary>
''' A handler takes a mode-prefixed argument as described at bankSub and returns tab-separated text.
''' </summary>
Private Delegate Function bankListProc( ByVal iCode As String ) As String



   ''' <summary>
   ''' Handler for bank code 9900, which passes its fixed triplet table to bankSub.
   ''' </summary>
   Private Function bankListProc9900(ByVal i支店コード As String) As String


      ' The first triplet has a four-character code and is the bank's own row; every later triplet
      ' is a branch with a three-character code.
      Dim iTbl() As String = New String() {"9900", "ﾕｳﾁﾖ", "ゆうちょ", "008", "ｾﾞﾛｾﾞﾛﾊﾁ", "〇〇八", "018", "ｾﾞﾛｲﾁﾊﾁ", "〇一八", _
                           "019", "ｾﾞﾛｲﾁｷﾕｳ", "〇一九", "028", "ｾﾞﾛﾆﾊﾁ", "〇二八", "029", "ｾﾞﾛﾆｷﾕｳ", "〇二九", _
                           "038", "ｾﾞﾛｻﾝﾊﾁ", "〇三八", "039", "ｾﾞﾛｻﾝｷﾕｳ", "〇三九", "048", "ｾﾞﾛﾖﾝﾊﾁ", "〇四八", _
                           "049", "ｾﾞﾛﾖﾝｷﾕｳ", "〇四九", "058", "ｾﾞﾛｺﾞﾊﾁ", "〇五八", "059", "ｾﾞﾛｺﾞｷﾕｳ", "〇五九", _
                           "068", "ｾﾞﾛﾛｸﾊﾁ", "〇六八", "069", "ｾﾞﾛﾛｸｷﾕｳ", "〇六九", "078", "ｾﾞﾛﾅﾅﾊﾁ", "〇七八", _
                           "079", "ｾﾞﾛﾅﾅｷﾕｳ", "〇七九", "088", "ｾﾞﾛﾊﾁﾊﾁ", "〇八八", "089", "ｾﾞﾛﾊﾁｷﾕｳ", "〇八九", _
                           "098", "ｾﾞﾛｷﾕｳﾊﾁ", "〇九八", "099", "ｾﾞﾛｷﾕｳｷﾕｳ", "〇九九", "108", "ｲﾁｾﾞﾛﾊﾁ", "一〇八", _
                           "109", "ｲﾁｾﾞﾛｷﾕｳ", "一〇九", "118", "ｲﾁｲﾁﾊﾁ", "一一八", "119", "ｲﾁｲﾁｷﾕｳ", "一一九", _
                           "128", "ｲﾁﾆﾊﾁ", "一二八", "129", "ｲﾁﾆｷﾕｳ", "一二九", "139", "ｲﾁｻﾝｷﾕｳ", "一三九", _
                           "149", "ｲﾁﾖﾝｷﾕｳ", "一四九", "159", "ｲﾁｺﾞｷﾕｳ", "一五九", "169", "ｲﾁﾛｸｷﾕｳ", "一六九", _
                           "179", "ｲﾁﾅﾅｷﾕｳ", "一七九", "189", "ｲﾁﾊﾁｷﾕｳ", "一八九", "199", "ｲﾁｷﾕｳｷﾕｳ", "一九九", _
                           "208", "ﾆｾﾞﾛﾊﾁ", "二〇八", "209", "ﾆｾﾞﾛｷﾕｳ", "二〇九", "218", "ﾆｲﾁﾊﾁ", "二一八", _
                           "219", "ﾆｲﾁｷﾕｳ", "二一九", "228", "ﾆﾆﾊﾁ", "二二八", "229", "ﾆﾆｷﾕｳ", "二二九", _
                           "238", "ﾆｻﾝﾊﾁ", "二三八", "239", "ﾆｻﾝｷﾕｳ", "二三九", "248", "ﾆﾖﾝﾊﾁ", "二四八", _
                           "249", "ﾆﾖﾝｷﾕｳ", "二四九", "259", "ﾆｺﾞｷﾕｳ", "二五九", "269", "ﾆﾛｸｷﾕｳ", "二六九", _
                           "279", "ﾆﾅﾅｷﾕｳ", "二七九", "289", "ﾆﾊﾁｷﾕｳ", "二八九", "318", "ｻﾝｲﾁﾊﾁ", "三一八", _
                           "328", "ｻﾝﾆﾊﾁ", "三二八", "338", "ｻﾝｻﾝﾊﾁ", "三三八", "408", "ﾖﾝｾﾞﾛﾊﾁ", "四〇八", _
                           "418", "ﾖﾝｲﾁﾊﾁ", "四一八", "428", "ﾖﾝﾆﾊﾁ", "四二八", "438", "ﾖﾝｻﾝﾊﾁ", "四三八", _
                           "448", "ﾖﾝﾖﾝﾊﾁ", "四四八", "458", "ﾖﾝｺﾞﾊﾁ", "四五八", "468", "ﾖﾝﾛｸﾊﾁ", "四六八", _
                           "478", "ﾖﾝﾅﾅﾊﾁ", "四七八", "518", "ｺﾞｲﾁﾊﾁ", "五一八", "528", "ｺﾞﾆﾊﾁ", "五二八", _
                           "538", "ｺﾞｻﾝﾊﾁ", "五三八", "548", "ｺﾞﾖﾝﾊﾁ", "五四八", "558", "ｺﾞｺﾞﾊﾁ", "五五八", _
                           "618", "ﾛｸｲﾁﾊﾁ", "六一八", "628", "ﾛｸﾆﾊﾁ", "六二八", "638", "ﾛｸｻﾝﾊﾁ", "六三八", _
                           "648", "ﾛｸﾖﾝﾊﾁ", "六四八", "708", "ﾅﾅｾﾞﾛﾊﾁ", "七〇八", "718", "ﾅﾅｲﾁﾊﾁ", "七一八", _
                           "728", "ﾅﾅﾆﾊﾁ", "七二八", "738", "ﾅﾅｻﾝﾊﾁ", "七三八", "748", "ﾅﾅﾖﾝﾊﾁ", "七四八", _
                           "768", "ﾅﾅﾛｸﾊﾁ", "七六八", "778", "ﾅﾅﾅﾅﾊﾁ", "七七八", "788", "ﾅﾅﾊﾁﾊﾁ", "七八八", _
                           "798", "ﾅﾅｷﾕｳﾊﾁ", "七九八", "818", "ﾊﾁｲﾁﾊﾁ", "八一八", "828", "ﾊﾁﾆﾊﾁ", "八二八", _
                           "838", "ﾊﾁｻﾝﾊﾁ", "八三八", "848", "ﾊﾁﾖﾝﾊﾁ", "八四八", "858", "ﾊﾁｺﾞﾊﾁ", "八五八", _
                           "868", "ﾊﾁﾛｸﾊﾁ", "八六八", "908", "ｷﾕｳｾﾞﾛﾊﾁ", "九〇八", "918", "ｷﾕｳｲﾁﾊﾁ", "九一八", _
                           "928", "ｷﾕｳﾆﾊﾁ", "九二八", "938", "ｷﾕｳｻﾝﾊﾁ", "九三八", "948", "ｷﾕｳﾖﾝﾊﾁ", "九四八", _
                           "958", "ｷﾕｳｺﾞﾊﾁ", "九五八", "968", "ｷﾕｳﾛｸﾊﾁ", "九六八", "978", "ｷﾕｳﾅﾅﾊﾁ", "九七八", _
                           "988", "ｷﾕｳﾊﾁﾊﾁ", "九八八", "998", "ｷﾕｳｷﾕｳﾊﾁ", "九九八"}
      Return bankSub(i支店コード, iTbl)
   End Function

   ''' <summary>
   ''' The table length must be a multiple of three, because every loop reads the entries one and
   ''' two places after each code.
   ''' </summary>
   Private Function bankSub(ByVal i支店コード As String, ByVal ParamArray iTbl() As String) As String
      Dim i, k As Integer
      Dim buf As String

      ' Tab mode: the text after the tab is the reading filter, and the result is matching
      ' branches as code, reading and name lines joined by CRLF.
      If vbTab = Mid(i支店コード, 1, 1) Then  '名称リスト
         Dim oStr As String = ""
         For i = 0 To iTbl.Length - 1 Step 3
            ' Four-character codes mark the bank row, which is never included in branch lists.
            If 4 = Len(iTbl(i + 0)) Then
               Continue For
            ElseIf oStr <> "" Then
               ' The separator is added before the filter test, so a branch that does not match
               ' can leave a blank line; Get支店情報_リスト skips lines whose first field is empty.
               oStr = oStr + vbCrLf
            End If
            buf = convertヨミ(Mid(i支店コード, 2))
            ' An empty filter keeps every branch; otherwise the normalised query may match
            ' anywhere in the reading, not only at its start.
            If buf = "" OrElse 0 <> InStr(iTbl(i + 1), buf) Then
               oStr = oStr + iTbl(i + 0) + vbTab + iTbl(i + 1) + vbTab + iTbl(i + 2)
            End If
         Next i
         Return oStr
      End If
      ' Line-feed mode returns the first triplet, which is the bank's code, reading and name
      ' joined by tabs.
      If vbLf = Mid(i支店コード, 1, 1) Then
         Return iTbl(0) + vbTab + iTbl(1) + vbTab + iTbl(2)
      End If

      ' Any other argument is matched exactly against the branch codes; for example, "018" returns
      ' that row's reading and name without the code.
      For k = 0 To iTbl.Length - 1 Step 3
         If 4 = Len(iTbl(k)) Then
         ElseIf i支店コード = iTbl(k) Then
            Return iTbl(k + 1) + vbTab + iTbl(k + 2)
         End If
      Next k
      ' When nothing matches, a lone tab is returned, which splits into two empty fields so that
      ' callers get empty names instead of an index error.
      Return vbTab
   End Function

#End Region

   ''' <summary>
   ''' Val turns "9900" into handler 9900 and turns a non-numeric code into 0; the reading filter is
   ''' sent after a leading tab.
   ''' </summary>
   Public Function Get支店情報_リスト(ByVal i銀行コード As String, ByVal iヨミ As String) As c銀行情報()
      Dim ret As New List(Of c銀行情報)
      Dim buf As String
      Dim Num As Integer

      Num = Val(i銀行コード)
      buf = bankProcList(Num).Invoke(vbTab + iヨミ)
      If "" <> buf Then
         Dim bufLines() As String = Split(buf, vbCrLf)
         Dim itemiLine() As String
         For Each bufLine As String In bufLines
            itemiLine = Split(bufLine, vbTab)
            If "" <> itemiLine(0) Then
               Dim oXX As New c銀行情報
               ret.Add(oXX)

               With oXX
                  .コード = itemiLine(0)
                  .ヨミ = itemiLine(1)
                  .名称 = itemiLine(2)
               End With
            End If
         Next
      End If
      ' Rows are sorted by reading, and rows with equal readings have no fixed order because
      ' List.Sort is not stable.
      ret.Sort(New c銀行情報.cSort)
      Return ret.ToArray
   End Function


   ''' <summary>
   ''' Asks every handler from 1 to 9999 for its bank row and keeps the rows whose reading contains
   ''' the normalised query; an empty query keeps all of them.
   ''' </summary>
   Public Function Get銀行情報_リスト(ByVal iヨミ As String) As c銀行情報()
      Dim ret As New List(Of c銀行情報)

      Dim buf As String
      For cnt As Integer = 1 To 9999
         buf = bankProcList(cnt).Invoke(vbLf)
         If "" <> buf Then
            Dim itemiLine() As String = Split(buf, vbTab)
            If "" <> itemiLine(0) Then
               Dim yomi As String = convertヨミ(iヨミ)
               If yomi = "" OrElse 0 <> InStr(itemiLine(1), yomi) Then
                  Dim oXX As New c銀行情報
                  ret.Add(oXX)

                  With oXX
                     .コード = itemiLine(0)
                     .ヨミ = itemiLine(1)
                     .名称 = itemiLine(2)
                  End With
               End If
            End If
         End If
      Next

      ret.Sort(New c銀行情報.cSort)
      Return ret.ToArray

   End Function


   ''' <summary>
   ''' Calls the same handler twice, once in line-feed mode for the bank row and once with the
   ''' branch code for an exact lookup.
   ''' </summary>
   Public Sub Get銀行情報(ByVal i銀行コード As String, ByVal i支店コード As String _
                          , ByRef o銀行名カナ As String, ByRef o銀行名 As String _
                          , ByRef o支店名カナ As String, ByRef o支店名 As String)

      Dim Num As Integer = Val(i銀行コード)
      Dim itemiLine() As String

      Dim tmp_銀行 As String = bankProcList(Num).Invoke(vbLf)
      Dim tmp_支店 As String = bankProcList(Num).Invoke(i支店コード)

      itemiLine = Split(tmp_銀行, vbTab)
      ' Growing the array to four slots stops the indexing below from throwing when fewer fields
      ' come back; the extra slots stay Nothing.
      ReDim Preserve itemiLine(3)

      o銀行名 = itemiLine(2)
      o銀行名カナ = itemiLine(1)

      itemiLine = Split(tmp_支店, vbTab)
      ReDim Preserve itemiLine(3)
      ' A branch result has no code field, so index 0 holds the kana and index 1 the name; an
      ' unknown branch gives two empty strings.
      o支店名 = itemiLine(1)
      o支店名カナ = itemiLine(0)
   End Sub

   ''' <summary>
   ''' Upper-cases Latin letters and maps small half-width kana to their full-size forms; only
   ''' queries pass through here, while table readings are compared as stored.
   ''' </summary>
   Private Function convertヨミ(ByVal iヨミ As String) As String
      iヨミ = UCase(iヨミ)
      iヨミ = Replace(iヨミ, "ｧ", "ｱ")
      iヨミ = Replace(iヨミ, "ｨ", "ｲ")
      iヨミ = Replace(iヨミ, "ｩ", "ｳ")
      iヨミ = Replace(iヨミ, "ｪ", "ｴ")
      iヨミ = Replace(iヨミ, "ｫ", "ｵ")
      iヨミ = Replace(iヨミ, "ｬ", "ﾔ")
      iヨミ = Replace(iヨミ, "ｭ", "ﾕ")
      iヨミ = Replace(iヨミ, "ｮ", "ﾖ")
      iヨミ = Replace(iヨミ, "ｯ", "ﾂ")
      Return iヨミ
   End Function

#Region " c銀行情報 "

   ''' <summary>
   ''' One bank or branch row parsed from handler text.
   ''' </summary>
   Public Class c銀行情報
      Public Property コード() As String
      Public Property ヨミ() As String
      Public Property 名称() As String

      ''' <summary>
      ''' Because it is declared Overloads, it runs only when called on a reference typed as c銀行情報;
      ''' it joins reading, code and name with spaces.
      ''' </summary>
      Public Overloads Function ToString() As String
         Return ヨミ + " " + コード + " " + _
                名称
      End Function

      ''' <summary>
      ''' Nothing sorts before any instance, and two Nothing values compare as equal.
      ''' </summary>
      Class cSort : Implements IComparer(Of c銀行情報)
         Public Function Compare(ByVal x As c銀行情報, ByVal y As c銀行情報) As Integer Implements System.Collections.Generic.IComparer(Of c銀行情報).Compare
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso y IsNot Nothing Then Return -1
            If x IsNot Nothing AndAlso y Is Nothing Then Return 1

            ' The VB string operators follow the project's Option Compare setting.
            If x.ヨミ < y.ヨミ Then Return -1
            If x.ヨミ > y.ヨミ Then Return 1
            Return 0
         End Function
      End Class


   End Class

#End Region

End Class
