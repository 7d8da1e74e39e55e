''' <summary>
''' Counts the number of visit days ("実日数") in one month of medical visit schedules. Callers add
''' each schedule with add and then call calculate実日数, which tallies visits per day of the month
''' into a 32-slot array and sums it. A visit normally adds 1 to its day. Visits whose service code
''' is in the listed set are an exception: getサービスコード resolves the code and is同一日_実日数カウントしない checks
''' it against the set. When two or more such visits share a day, they add only 1 for that day
''' together.
''' </summary>
Public Class c医療請求_実日数Counter

  Private 識別 As Debug用_識別
  ''' <summary>
  ''' Holds every schedule passed to add, in order and with no duplicate check. calculate実日数 reads
  ''' it but never clears it, so repeated calls give the same result.
  ''' </summary>
  Private スケジュールList As New List(Of c医療_月間DB_データ)

  Public Sub New(ByVal arg識別 As Debug用_識別)
    識別 = arg識別
  End Sub

  Public Enum Debug用_識別
    保険
    公費１
    公費２
  End Enum

  Public Sub add(ByVal arg医療_月間DB_データ As c医療_月間DB_データ)
    スケジュールList.Add(arg医療_月間DB_データ)
  End Sub

  ''' <summary>
  ''' Returns 0 for an empty list. Each visit is compared with every entry in the list, so the work
  ''' grows with the square of the list size.
  ''' </summary>
  Public Function calculate実日数() As Integer
    If スケジュールList.Count = 0 Then Return 0

    Dim ret As Integer = 0

    ' Slots 0 through 31 are indexed directly by Day, which runs from 1 to 31, so slot 0 always
    ' stays 0. b同一日_加算済 marks the days that have already received their single shared count.
    Dim i同一日数() As Integer
    ReDim Preserve i同一日数(31)
    Dim b同一日_加算済(31) As Boolean

    For Each 処理中_スケジュール As c医療_月間DB_データ In スケジュールList
      '推定　同一日の複数提供数で数えるが、以下の場合は１日として数える。
      '正看３．４杜，正看３．４ＰＴ等，准看３．４杜，准看３．４ＰＴ等
      '２訪問目以後は、上記であろうと、なんであろうと、全て、１日とカウントする。

      Dim 同一日_個別カウント As Boolean = True
      For Each 該当比較スケジュール As c医療_月間DB_データ In スケジュールList
        ' Entries that Isスケジュール_一致 reports as matching, including the visit itself, are skipped,
        ' so a visit never groups with itself.
        If c医療_月間DB_データ.Isスケジュール_一致(処理中_スケジュール, 該当比較スケジュール) Then
          ' 同一なので、処理しない。
        Else
          '同一日かどうか？
          If 処理中_スケジュール.サービス開始日時.Day = 該当比較スケジュール.サービス開始日時.Day Then
            '同一日で、どちらも実日数カウントしない場合は、１日として数える
            If is同一日_実日数カウントしない(処理中_スケジュール) Then
              If is同一日_実日数カウントしない(該当比較スケジュール) Then
                同一日_個別カウント = False
              End If
            End If
          End If
        End If
      Next

      ' A visit is counted on its own unless another visit on the same day number also has a
      ' listed code. Only the day is compared, not the month or year. For example, on day 5 a
      ' listed visit A and an unlisted visit B each add 1, giving 2; if B were also listed, the
      ' day would give 1.
      If 同一日_個別カウント = True Then
        i同一日数(処理中_スケジュール.サービス開始日時.Day) += 1
      Else
        ' A visit that shares its day with another listed-code visit adds 1 only if no such visit
        ' has been counted for that day yet. For example, two such visits on day 5 give 1 for that day, not 2.
        If Not b同一日_加算済(処理中_スケジュール.サービス開始日時.Day) Then
          i同一日数(処理中_スケジュール.サービス開始日時.Day) += 1
          b同一日_加算済(処理中_スケジュール.サービス開始日時.Day) = True
        End If
      End If

    Next


    ' Summing every slot gives the total. For example, listed visits A and B on day 5 plus any one
    ' visit on day 9 give 1 + 1 = 2.
    For Each 同一個数 As Integer In i同一日数
      ret += 同一個数
    Next

    Return ret
  End Function

  ''' <summary>
  ''' Resolves the visit's service code and returns True only for the listed basic and psychiatric
  ''' care fee codes, which appear both as named constants and as literal strings. Any other code
  ''' returns False.
  ''' </summary>
  Private Function is同一日_実日数カウントしない(ByVal wスケジュール As c医療_月間DB_データ) As Boolean

    Dim サービスコード As String = getサービスコード(wスケジュール)
    'A311	基本療養費Ⅰ 正看 ３	③
    'A312	基本療養費Ⅰ 正看 ４	③
    'A313	基本療養費Ⅰ 准看 ３	③
    'A314	基本療養費Ⅰ 准看 ４	③
    'A315	基本療養費Ⅱ正看 ３	③
    'A316	基本療養費Ⅱ正看 ４	③
    Select Case サービスコード
      Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ正看３,
           c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ正看４,
           c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ准看３,
           c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ准看４,
           c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ,
           c月間スケジュール13_訪問看護.Code医療_基本療養費ⅠＰＴ等３,
           c月間スケジュール13_訪問看護.Code医療_基本療養費ⅠＰＴ等４,
           c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ正看３,
           c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ正看４,
           c月間スケジュール13_訪問看護.Code医療_基本療養費ⅡＰＴ等３,
           c月間スケジュール13_訪問看護.Code医療_基本療養費ⅡＰＴ等４,
           c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ准看３,
           c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ准看４,
           "A311",
           "A312",
           "A313",
           "A314",
           "A315",
           "A316",
           c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅲ正看,
           c月間スケジュール13_訪問看護.Code医療_基本療養費ⅢＰＴ等,
           c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰがん看,
           c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱがん看,
           c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ褥瘡看,
           c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ褥瘡看,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看３_30分未満,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看３_30分以上,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看４_30分未満,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看４_30分以上,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ３_30分未満,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ３_30分以上,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ４_30分未満,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ４_30分以上,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看３_30分未満,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看３_30分以上,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看４_30分未満,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看４_30分以上,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅱ正看,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅡＯＴ,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看３_30分未満,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看３_30分以上,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看４_30分未満,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看４_30分以上,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ３_30分未満,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ３_30分以上,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ４_30分未満,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ４_30分以上,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看３_30分未満,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看３_30分以上,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看４_30分未満,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看４_30分以上,
           "A321",
           "A322",
           "A323",
           "A324",
           "A331",
           "A332",
           "A333",
           "A334",
           "A341",
           "A342",
           "A343",
           "A344",
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅳ正看,
           c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅣＯＴ
        Return True

      Case Else
        Return False

    End Select


  End Function

  ''' <summary>
  ''' Passes the visit's start time, 療養費区分, 資格者区分, _回数 and _Minute提供時間 to
  ''' Ver4対応_サービスコード.Get_03_ServiceCode_医療 and returns サービスコード as that call leaves it. wERR and
  ''' 医療保険その他 are not read afterwards.
  ''' </summary>
  Private Function getサービスコード(ByVal wスケジュール As c医療_月間DB_データ) As String
    Dim wERR As String = ""
    Dim サービスコード As String = ""
    Dim 医療保険その他 As String = ""
    Ver4対応_サービスコード.Get_03_ServiceCode_医療(wスケジュール.サービス開始日時,
                                                  wスケジュール.療養費区分,
                                                  wスケジュール.資格者区分,
                                                  wスケジュール._回数,
                                                  wERR, サービスコード, 医療保険その他, wスケジュール._Minute提供時間)
    Return サービスコード
  End Function

End Class
