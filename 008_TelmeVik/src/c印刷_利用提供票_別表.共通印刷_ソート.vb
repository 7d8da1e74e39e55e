' Supports printing the service provision slip and its attached table: it adds the free-edition
' footer cells, picks the provider name for each row and for the address block, sorts rows and
' page cell lists, and groups page indexes by a composite key. The list overload of Get宛先提供事業所名
' collects one candidate name per billing entry and passes them to the overload that falls back to
' the cached facility name. The row comparer reads the shared print option 印刷オプション_事業所_時間順_事業所番号
' on every comparison. Both GroupKey equality and its hash feed BuildPageIndexesByGroupKey, which
' gathers pages per key in the order each key first appears.
Imports fc.Enumerable

Partial Public Class c印刷_利用提供票_別表

  private function getプログラム情報() as string

    getプログラム情報 = ""

  end function

  ''' <summary>
  ''' 表・別表共通印刷部分　各表の末尾に印刷する
  ''' </summary>
  ''' <remarks></remarks>
  public shared sub s_Print居宅版Free版_情報(byref pdList as System.Collections.Generic.List(of c印刷_Cell), is提供票印刷中 as Boolean _
                                  , is別表印刷中 As Boolean _
                                  , ByVal i印刷Top As Integer)
    'フリー版に切替
    If m認証.Is居宅版Free版 Then
      ' Cells are added only when the free edition is active and the provision slip is printing;
      ' every other combination returns before anything is created.
      If is提供票印刷中 Then
      Else
        Exit Sub
      End If
    Else
      Exit Sub
    End If

    Dim i横Width = 2690
    Dim iBase = 30

    ' フリー版　印刷　ハニーロゴ用　セル配置

    Dim i現在Left = iBase
    If is別表印刷中 Then
    Else
    End If
    Dim us As New c印刷_Cell(pdList)
    With us
      .Left = i現在Left
      .top = i印刷Top
      .width = 0
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .Text1 = "ファーストケア Honey (フリー版)"
      .FontSet(8, "Century", False)
    End With

    ' The text starts at iBase (30), so moving left by iBase puts the logo in the 30-wide square
    ' from 0 to 30, just left of the text.
    i現在Left -= iBase
    Dim us2 As New c印刷_Cell(pdList)
    With us2
      .Left = i現在Left
      ' The logo is raised 12 above the text top so it sits beside the 8-point line, e.g. i印刷Top
      ' 1000 puts the logo at 988.
      .top = us.top - 12
      .width = iBase
      .height = iBase
      .img_data = My.Resources.beeFree版ロゴ
      .AttrHardCopy = True
    End With

  End Sub

  Enum 表種別
    本表
    別表
  End Enum

  Enum 帳票種別
    予定カレンダー
    予定表
    利用票
    提供票
  End Enum


  ''' <summary>別表項目：「提供事業所名」用</summary>
  ''' <param name="予定と実績_マージ後の１行"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Shared Function Get明細提供事業所名(ByVal 予定と実績_マージ後の１行 As c請求_利用者情報.提供票_予定と実績_マージ後の１行) As String

    ' Names are tried in order: plan row, plan row's parent, actual row, actual row's parent; an
    ' empty string at any step moves on to the next source.
    Dim retrunvalue As String = ""
    If Not 予定と実績_マージ後の１行.予定_提供票 Is Nothing Then
      retrunvalue = 予定と実績_マージ後の１行.予定_提供票.提供票や別表用_サービス種類用_事業所名
    End If

    If "" = retrunvalue AndAlso Not 予定と実績_マージ後の１行.予定_提供票 Is Nothing AndAlso Not 予定と実績_マージ後の１行.予定_提供票.親データ Is Nothing Then
      retrunvalue = 予定と実績_マージ後の１行.予定_提供票.親データ.提供票や別表用_サービス種類用_事業所名
    End If

    If "" = retrunvalue Then
      retrunvalue = 予定と実績_マージ後の１行.実績_提供票.提供票や別表用_サービス種類用_事業所名
    End If

    If "" = retrunvalue AndAlso Not 予定と実績_マージ後の１行.実績_提供票.親データ Is Nothing Then
      retrunvalue = 予定と実績_マージ後の１行.実績_提供票.親データ.提供票や別表用_サービス種類用_事業所名
    End If

    Return retrunvalue
  End Function


  ''' <summary>
  ''' 「宛先部分」の事業所名を求める
  ''' </summary>
  ''' <param name="候補事業所名リスト"></param>
  ''' <param name="FK_事業所"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Shared Function Get宛先提供事業所名(ByVal 候補事業所名リスト As IEnumerable(Of String), ByVal FK_事業所 As String) As String

    '候補事業所リストは重複する可能性もあり、まず１件目にあたったものを採用

    Dim rtn As String = ""

    ' The first non-empty name is kept. If a later non-empty name differs, the result becomes the
    ' cached facility name for FK_事業所 and the loop stops. For example {"A","","A","B"} gives the
    ' cached name, {"A","A"} gives "A", and all-empty input gives "".
    For Each 事業所名 As String In 候補事業所名リスト

      If String.IsNullOrEmpty(事業所名) Then Continue For

      If "" = rtn Then
        rtn = 事業所名  '１件目
      Else
        If rtn <> 事業所名 Then
          '２件目以降、異なる事業所名がみつかり採用

          Dim 異なる事業所Cash = mCashManager.Get_サービス事業所情報_PK_Key(FK_事業所)
          rtn = 異なる事業所Cash.名称

          Exit For
        End If
      End If

    Next

    Return rtn
  End Function


  ''' <summary>
  ''' 宛先部分出力に必要な事業所Cashを探す
  ''' </summary>
  ''' <param name="請求基本リスト"></param>
  ''' <param name="index"></param>
  ''' <param name="事業所番号"></param>
  ''' <param name="代表事業所FK"></param>
  ''' <remarks></remarks>
  Private Shared Sub Get宛先提供事業所キー(ByVal 請求基本リスト As IList(Of c請求_基本) _
                                     , ByVal index As Integer _
                                     , ByRef 事業所番号 As String _
                                     , ByRef 代表事業所FK As String)

    '事業所キーを取得 ※見つからない場合、Nothing
    '往路請求書・復路請求書 が混在している場合は、有効な事業所情報を探す必要がある

    For i As Integer = index To 0 Step -1
      ' Walks backwards from index down to 0 and takes the first entry whose FK is set. With index
      ' 3, where entries 3 and 2 have empty FKs and entry 1 has one, entry 1's values are used; if
      ' none has an FK, both ByRef outputs keep the caller's values.
      Dim 請求基本 As c請求_基本 = 請求基本リスト(i)

      If Not String.IsNullOrEmpty(請求基本.FK_事業所) Then
        '有効な情報を取得

        事業所番号 = 請求基本.事業所番号
        代表事業所FK = 請求基本.FK_事業所

        Exit For
      End If

    Next

  End Sub


  ''' <summary>提供票：「提供事業所名」の宛先部分</summary>
  ''' <param name="請求基本リスト"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Shared Function Get宛先提供事業所名(ByVal 請求基本リスト As IList(Of c請求_基本)) As String

    Dim 候補事業所名リスト As New List(Of String)

    For Each 請求基本 As c請求_基本 In 請求基本リスト
      候補事業所名リスト.Add(請求基本.提供票や別表用_サービス種類用_事業所名)
    Next

    ' Reads index 0 for the FK, so the list must hold at least one entry.
    Return Get宛先提供事業所名(候補事業所名リスト, 請求基本リスト(0).FK_事業所)
  End Function

  ''' <summary>
  ''' 印刷順制御用テーブルのソート順を決定する
  ''' </summary>
  ''' <remarks></remarks>
  Private Class cソート用_印刷データ_事業所ごと順
    Implements IComparer(Of List(Of c印刷_Cell))

    ''' <summary>
    ''' Nothing sorts before any list and an empty list before a non-empty one; otherwise only the
    ''' prefix of each list's first cell decides, compared with StrComp under the project's Option
    ''' Compare setting.
    ''' </summary>
    Public Function Compare(ByVal x As List(Of c印刷_Cell), ByVal y As List(Of c印刷_Cell)) As Integer Implements System.Collections.Generic.IComparer(Of System.Collections.Generic.List(Of c印刷_Cell)).Compare

      If x Is Nothing AndAlso y Is Nothing Then
        Return 0
      ElseIf x Is Nothing AndAlso Not y Is Nothing Then
        Return -1
      ElseIf Not x Is Nothing AndAlso y Is Nothing Then
        Return 1
      ElseIf 0 = x.Count AndAlso 0 = y.Count Then
        Return 0
      ElseIf 0 = x.Count AndAlso 0 < y.Count Then
        Return -1
      ElseIf 0 < x.Count AndAlso 0 = y.Count Then
        Return 1
      End If

      If StrComp(x(0).prefix, y(0).prefix) < 0 Then
        Return -1
      ElseIf 0 < StrComp(x(0).prefix, y(0).prefix) Then
        Return 1
      Else
        Return 0
      End If

    End Function

  End Class

  Private Class cソート用_提供票印刷時_事業所ごと順に並べ替え
    Implements IComparer(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)

    Public Function Compare(ByVal x As c請求_利用者情報.提供票_予定と実績_マージ後の１行, ByVal y As c請求_利用者情報.提供票_予定と実績_マージ後の１行) As Integer Implements System.Collections.Generic.IComparer(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行).Compare
      If x Is Nothing AndAlso y Is Nothing Then
        Return 0
      ElseIf x Is Nothing AndAlso Not y Is Nothing Then
        Return -1
      ElseIf Not x Is Nothing AndAlso y Is Nothing Then
        Return 1
      End If

      Dim x_ソート用事業所番号 As String = ""
      Dim x_ソート用サービス開始_String As String = ""
      Dim x_ソート用サービス終了_String As String = ""
      Dim x_ソート用サービス種類 As Integer = 0
      Dim x_ソート用_サービスコード As String = ""

      Dim y_ソート用事業所番号 As String = ""
      Dim y_ソート用サービス開始_String As String = ""
      Dim y_ソート用サービス終了_String As String = ""
      Dim y_ソート用サービス種類 As Integer = 0
      Dim y_ソート用_サービスコード As String = ""

      '事業所番号
      If Not x.予定_提供票 Is Nothing AndAlso "" <> x.予定_提供票.事業所番号 Then
        '予定あり
        x_ソート用事業所番号 = x.予定_提供票.事業所番号
        x_ソート用サービス開始_String = fc.d日付関係.時間HM(x.予定_提供票.サービス開始_日時, False)
        x_ソート用サービス終了_String = fc.d日付関係.時間HM(x.予定_提供票.サービス終了_日時, False)
        ' The service type is scaled by 10 so an option row (+1) sorts right after its base type,
        ' e.g. type 21 gives 210 and its option row 211.
        x_ソート用サービス種類 = ToInt(x.予定_提供票.サービス種類, False) * 10
        If x.予定_提供票.Isオプション行 Then x_ソート用サービス種類 += 1
        x_ソート用_サービスコード = x.予定_提供票.サービスコード

      ElseIf Not x.実績_提供票 Is Nothing Then
        x_ソート用事業所番号 = x.実績_提供票.事業所番号
        x_ソート用サービス開始_String = fc.d日付関係.時間HM(x.実績_提供票.サービス開始_日時, False)
        x_ソート用サービス終了_String = fc.d日付関係.時間HM(x.実績_提供票.サービス終了_日時, False)
        x_ソート用サービス種類 = ToInt(x.実績_提供票.サービス種類, False) * 10
        If x.実績_提供票.Isオプション行 Then x_ソート用サービス種類 += 1
        x_ソート用_サービスコード = x.実績_提供票.サービスコード

      End If

      ' Rows of the facility named in the time-order print option get a "0" prefix so they sort
      ' before every other facility, which gets "9". A row with neither plan nor actual keeps an
      ' empty number and so becomes "9".
      If x_ソート用事業所番号 = c印刷_利用提供票_別表.印刷オプション_事業所_時間順_事業所番号 Then
        x_ソート用事業所番号 = "0" & x_ソート用事業所番号
      Else
        x_ソート用事業所番号 = "9" & x_ソート用事業所番号
      End If

      '身体生活合算時
      Select Case x_ソート用サービス種類
        ' Combined body/daily-life types are pushed after ordinary ones: 210 becomes 2210, and
        ' option rows such as 211 are shifted as well.
        Case 210 To 260, 380, 390
          x_ソート用サービス種類 += 2000
      End Select

      ' Only exact 170 or 670 are moved to the end, e.g. 170 becomes 3170; their option rows 171
      ' and 671 are not shifted.
      If x_ソート用サービス種類 = 170 _
       OrElse x_ソート用サービス種類 = 670 Then

        x_ソート用サービス種類 += 3000

      End If

      '事業所番号
      If Not y.予定_提供票 Is Nothing AndAlso "" <> y.予定_提供票.事業所番号 Then
        '予定あり
        y_ソート用事業所番号 = y.予定_提供票.事業所番号
        y_ソート用サービス開始_String = fc.d日付関係.時間HM(y.予定_提供票.サービス開始_日時, False)
        y_ソート用サービス終了_String = fc.d日付関係.時間HM(y.予定_提供票.サービス終了_日時, False)
        y_ソート用サービス種類 = ToInt(y.予定_提供票.サービス種類, False) * 10
        If y.予定_提供票.Isオプション行 Then y_ソート用サービス種類 += 1
        y_ソート用_サービスコード = y.予定_提供票.サービスコード

      ElseIf Not y.実績_提供票 Is Nothing Then
        y_ソート用事業所番号 = y.実績_提供票.事業所番号
        y_ソート用サービス開始_String = fc.d日付関係.時間HM(y.実績_提供票.サービス開始_日時, False)
        y_ソート用サービス終了_String = fc.d日付関係.時間HM(y.実績_提供票.サービス終了_日時, False)
        y_ソート用サービス種類 = ToInt(y.実績_提供票.サービス種類, False) * 10
        If y.実績_提供票.Isオプション行 Then y_ソート用サービス種類 += 1
        y_ソート用_サービスコード = y.実績_提供票.サービスコード

      End If

      If y_ソート用事業所番号 = c印刷_利用提供票_別表.印刷オプション_事業所_時間順_事業所番号 Then
        y_ソート用事業所番号 = "0" & y_ソート用事業所番号
      Else
        y_ソート用事業所番号 = "9" & y_ソート用事業所番号
      End If

      '身体生活合算時
      Select Case y_ソート用サービス種類
        Case 210 To 260, 380, 390
          y_ソート用サービス種類 += 2000
      End Select

      If y_ソート用サービス種類 = 170 _
       OrElse y_ソート用サービス種類 = 670 Then

        y_ソート用サービス種類 += 3000

      End If

      ' Keys compare in order: facility key, start time, end time, type key, service code; rows
      ' equal on all of them return 0.
      If x_ソート用事業所番号 < y_ソート用事業所番号 Then
        Return -1
      ElseIf x_ソート用事業所番号 > y_ソート用事業所番号 Then
        Return 1
      End If

      ' The start key is replaced by the row's own precomputed start string, so the formatted
      ' plan/actual start above is not used; the end time still uses the formatted value.
      x_ソート用サービス開始_String = x._pソート用_開始時間_String
      y_ソート用サービス開始_String = y._pソート用_開始時間_String

      If x_ソート用サービス開始_String < y_ソート用サービス開始_String Then
        Return -1
      ElseIf x_ソート用サービス開始_String > y_ソート用サービス開始_String Then
        Return 1
      End If

      If x_ソート用サービス終了_String < y_ソート用サービス終了_String Then
        Return -1
      ElseIf x_ソート用サービス終了_String > y_ソート用サービス終了_String Then
        Return 1
      End If

      '身体生活合算時をここに入れる
      If x_ソート用サービス種類 < y_ソート用サービス種類 Then
        Return -1
      ElseIf x_ソート用サービス種類 > y_ソート用サービス種類 Then
        Return 1
      End If

      If x_ソート用_サービスコード < y_ソート用_サービスコード Then
        Return -1
      ElseIf x_ソート用_サービスコード > y_ソート用_サービスコード Then
        Return 1
      End If

      Return 0

    End Function
  End Class

  ''' <summary> 並び変え用キー </summary>
  Public Structure GroupKey

    ''' <summary> 利用者情報 </summary>
    Private ReadOnly _請求利用者情報 As c請求_利用者情報
    ''' <summary>
    ''' Returns Nothing when the key holds no user information.
    ''' </summary>
    Public ReadOnly Property 利用者FK As String
      Get
        If Me._請求利用者情報 Is Nothing Then Return Nothing

        Return Me._請求利用者情報.FK_利用者
      End Get
    End Property

    '兼用サブ関数を作って利用親など取り出すのはかなり処理を複雑にするから分ける

    ''' <summary>帳票の種別</summary>
    Private ReadOnly _帳票種別 As 帳票種別
    Public ReadOnly Property 帳票種別 As 帳票種別
      Get
        Return Me._帳票種別
      End Get
    End Property

    ''' <summary>表の種別</summary>
    Private ReadOnly _表種別 As 表種別
    Public ReadOnly Property 表種別 As 表種別
      Get
        Return Me._表種別
      End Get
    End Property

    Private ReadOnly _提供事業所番号 As String
    Public ReadOnly Property 提供事業所番号 As String
      Get
        Return Me._提供事業所番号
      End Get
    End Property
    ''' <summary>画面の表示の並び変えで使われるキーの種類によっては最初に取得できたのとFirstとは違うことがある。</summary>
    Private ReadOnly _提供事業所代表FK As String
    Public ReadOnly Property 提供事業所代表FK As String
      Get
        Return Me._提供事業所代表FK
      End Get
    End Property

    Private ReadOnly _提供事業所名 As String
    Public ReadOnly Property 提供事業所名 As String
      Get
        Return Me._提供事業所名
      End Get
    End Property

    Public Sub New(請求利用者情報 As c請求_利用者情報, _
                   帳票種別 As 帳票種別, _
                   表種別 As 表種別, _
                   ByVal 提供事業所番号 As String, _
                   ByVal 提供事業所代表FK As String, _
                   ByVal 提供事業所名 As String)

      Me._請求利用者情報 = 請求利用者情報
      Me._帳票種別 = 帳票種別
      Me._表種別 = 表種別
      Me._提供事業所番号 = 提供事業所番号
      Me._提供事業所代表FK = 提供事業所代表FK
      Me._提供事業所名 = 提供事業所名

    End Sub

    Public Function Get請求利用者情報() As c請求_利用者情報
      Return Me._請求利用者情報
    End Function

    Public Function Get提供事業所情報() As cCashJigyosyo
      ' A missing FK returns Nothing without consulting the cache.
      If Me._提供事業所代表FK Is Nothing Then Return Nothing

      Return mCashManager.Get_サービス事業所情報_PK_Key(Me._提供事業所代表FK)
    End Function

    ''' <summary>
    ''' All six values must match. VB string = treats Nothing and "" as equal, which agrees with the
    ''' hash mapping Nothing to "".
    ''' </summary>
    Public Overrides Function Equals(obj As Object) As Boolean
      If Not (TypeOf obj Is GroupKey) Then Return False
      Dim other = DirectCast(obj, GroupKey)

      If Not other.利用者FK = Me.利用者FK Then Return False
      If Not other.帳票種別 = Me.帳票種別 Then Return False
      If Not other.表種別 = Me.表種別 Then Return False
      If Not other.提供事業所番号 = Me.提供事業所番号 Then Return False
      If Not other.提供事業所代表FK = Me.提供事業所代表FK Then Return False
      If Not other.提供事業所名 = Me.提供事業所名 Then Return False

      Return True
    End Function

    Public Shared Operator =(groupKey1 As GroupKey, groupKey2 As GroupKey) As Boolean
      Return groupKey1.Equals(groupKey2)
    End Operator

    Public Shared Operator <>(groupKey1 As GroupKey, groupKey2 As GroupKey) As Boolean
      Return Not groupKey1.Equals(groupKey2)
    End Operator

    Public Overrides Function GetHashCode() As Integer
      ' The running total stays inside Int64: the largest term, a 32-bit hash times 23^5, is about
      ' 1.4e16, far below the Int64 limit, before the final conversion to Integer.
      Dim total As Int64 = CType(17, Int64)
      total = total * 23 + If(利用者FK, "").GetHashCode()
      total = total * 23 + 表種別.GetHashCode()
      total = total * 23 + 帳票種別.GetHashCode()
      total = total * 23 + If(提供事業所番号, "").GetHashCode()
      total = total * 23 + If(提供事業所代表FK, "").GetHashCode()
      total = total * 23 + If(提供事業所名, "").GetHashCode()

      Return Unckecked.LongToInteger(total)
    End Function

    ''' <summary>この処理は頁分けするために使われる。</summary>
    Public Shared Function BuildPageIndexesByGroupKey(pageCellsList As List(Of List(Of c印刷_Cell)), groupKeysBy印刷CellList As Dictionary(Of List(Of c印刷_Cell), GroupKey)) As PairList(Of GroupKey, Integer())

      ' Each page's key is read from the dictionary by list instance, and a page list with no
      ' entry makes the indexer throw. New keys get an empty index list, read back as the last
      ' pair, so later pages append to it. For example, keys A,B,A for pages 0–2 give A:[0,2],
      ' B:[1].
      Dim list = New PairList(Of GroupKey, List(Of Integer))()
      For pageIndex = 0 To pageCellsList.Count - 1
        Dim pageCells = pageCellsList(pageIndex)

        Dim groupKey = groupKeysBy印刷CellList(pageCells)

        Dim indexes As List(Of Integer) = Nothing
        If Not list.TryGetValue(groupKey, indexes) Then
          list.Add(groupKey, New List(Of Integer))
          indexes = list(list.Count - 1).Value
        End If
        indexes.Add(pageIndex)
      Next

      ' Each index list is frozen into an array while the key order is kept.
      Return list.ConvertValues(Of Integer())(Function(p) p.Value.ToArray())
    End Function
  End Structure
End Class
