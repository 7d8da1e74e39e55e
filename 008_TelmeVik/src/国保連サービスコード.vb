''' <summary>
''' 008's start-up build of the 国保連 code tables: the viewer's class (the base) builds the tables both
''' parts read, then 008's loaders fill 008's own lists, the medical visiting-nursing ones among them.
''' </summary>
Public Class 国保連サービスコード
    Inherits _請求viewer.国保連サービスコード

    ''' <summary>
    ''' Debug output brackets the table build with a timestamp before and after, so the time the
    ''' build takes shows in the output; testCode runs only after the tables are built.
    ''' </summary>
    Public Sub New()
        'ひとまず固定で。
        'S_INIT_KIHON_VALUE()　より必要ななルーチンをコピー
        Debug.Print("国保連マスター Init Start..." & fc.d日付関係.当日())

        Call Me.InitServiceCodeTable_V4()

        Debug.Print("国保連マスター Init End....." & fc.d日付関係.当日())

        '国保連チェックルーチン
        Call Me.testCode()
    End Sub

    Private Sub testCode()

        Dim strKM As String = ""


        '介護給付対応用
        Dim tani As Integer
        tani = 0
        ' Looks up a fixed code for a fixed 6:00 to 11:30 AM window, with strKM set to "" and tani
        ' set to 0 beforehand.
        Call Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu_訪問介護専用("118397", 0, #6:00:00 AM#, #11:30:00 AM#, strKM, tani)
        strKM = strKM

        'マスター突合
        Dim strHD, strFN As String
        strHD = "D:\"
        strFN = "KM090227.csv"

    End Sub


    Public Shared V4_ServiceCodeTable_03_H24 As String()    '項目　ソート済み　★古い場合に利用

    Public Shared V4_ServiceCodeTable_03_H26 As String()    '項目　ソート済み　＠新しい場合に利用


    Public Shared Function get医療訪問看護サービスコードリスト(ByVal targetDate As System.DateTime) As String()
        ' A targetDate whose 西暦YM_Int value is 201404 or higher gets the H26 list, and a lower
        ' value gets the H24 list, so 201403 gives H24.
        If fc.d日付関係.西暦YM_Int(targetDate) >= 201404 Then
            Return V4_ServiceCodeTable_03_H26
        Else
            Return V4_ServiceCodeTable_03_H24
        End If
    End Function

    ''' <summary>
    ''' Created when the type loads and shared by every instance, so entries added through one
    ''' instance are seen by all.
    ''' </summary>
    Public Shared dictServiceCodeTable_03医療 As New Dictionary(Of String, String())


    ''' <summary>
    ''' Runs the shared loaders in exactly this listed order, which is not numeric (74 before 73, 21
    ''' before 24 before 23), with 03 last; every construction of this class runs the whole sequence
    ''' again.
    ''' </summary>
    Private Sub InitServiceCodeTable_V4()
        Call Ver4対応_サービスコード.InitServiceCodeTable_11()
        Call Ver4対応_サービスコード.InitServiceCodeTable_12()
        Call Ver4対応_サービスコード.InitServiceCodeTable_13()
        Call Ver4対応_サービスコード.InitServiceCodeTable_14()
        Call Ver4対応_サービスコード.InitServiceCodeTable_15()
        Call Ver4対応_サービスコード.InitServiceCodeTable_16()
        Call Ver4対応_サービスコード.InitServiceCodeTable_17()
        Call Ver4対応_サービスコード.InitServiceCodeTable_31()

        Call Ver4対応_サービスコード.InitServiceCodeTable_34()

        Call Ver4対応_サービスコード.InitServiceCodeTable_38()
        Call Ver4対応_サービスコード.InitServiceCodeTable_39()
        Call Ver4対応_サービスコード.InitServiceCodeTable_43()
        Call Ver4対応_サービスコード.InitServiceCodeTable_46()
        Call Ver4対応_サービスコード.InitServiceCodeTable_61()
        Call Ver4対応_サービスコード.InitServiceCodeTable_62()
        Call Ver4対応_サービスコード.InitServiceCodeTable_63()
        Call Ver4対応_サービスコード.InitServiceCodeTable_64()
        Call Ver4対応_サービスコード.InitServiceCodeTable_65()
        Call Ver4対応_サービスコード.InitServiceCodeTable_66()
        Call Ver4対応_サービスコード.InitServiceCodeTable_67()
        Call Ver4対応_サービスコード.InitServiceCodeTable_71()
        Call Ver4対応_サービスコード.InitServiceCodeTable_72()
        Call Ver4対応_サービスコード.InitServiceCodeTable_74()
        Call Ver4対応_サービスコード.InitServiceCodeTable_73()
        Call Ver4対応_サービスコード.InitServiceCodeTable_75()

        Call Ver4対応_サービスコード.InitServiceCodeTable_22()
        Call Ver4対応_サービスコード.InitServiceCodeTable_25()

        Call Ver4対応_サービスコード.InitServiceCodeTable_21()
        Call Ver4対応_サービスコード.InitServiceCodeTable_24()
        Call Ver4対応_サービスコード.InitServiceCodeTable_23()

        Call Ver4対応_サービスコード.InitServiceCodeTable_26()


        Call Ver4対応_サービスコード.InitServiceCodeTable_27()
        Call Ver4対応_サービスコード.InitServiceCodeTable_28()

        Call Ver4対応_サービスコード.InitServiceCodeTable_76()
        Call Ver4対応_サービスコード.InitServiceCodeTable_77()

        Call Ver4対応_サービスコード.InitServiceCodeTable_03()
    End Sub
End Class



#Region "PairList"

''' <summary>
''' An ordered list of key/value pairs: keys may repeat, lookups scan from the front, and the first
''' match wins.
''' </summary>
Public Class PairList(Of TKey, TValue)
    Inherits List(Of KeyValuePair(Of TKey, TValue))

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal collection As IEnumerable(Of KeyValuePair(Of TKey, TValue)))
        MyBase.New(collection)
    End Sub

    Public Overloads Sub Add(ByVal key As TKey, ByVal value As TValue)
        Add(New KeyValuePair(Of TKey, TValue)(key, value))
    End Sub

    ''' <summary>
    ''' When the key is absent, FindByKey returns an empty nullable, and reading .Value on it throws
    ''' InvalidOperationException.
    ''' </summary>
    Default Public Overloads ReadOnly Property Item(ByVal key As TKey) As TValue
        Get
            Return FindByKey(key).Value.Value
        End Get
    End Property

    Public Function TryGetValue(ByVal key As TKey, ByRef value As TValue) As Boolean
        Dim v = FindByKey(key)

        If v.HasValue Then
            value = v.Value.Value
            Return True
        Else
            value = Nothing
            Return False
        End If
    End Function

    ''' <summary>
    ''' Keeps the first occurrence of each selected value in list order, so keys a, b, a give [a,
    ''' b]; Contains makes this quadratic.
    ''' </summary>
    Public Function CreateDictinctList(Of T)(ByVal selector As Converter(Of KeyValuePair(Of TKey, TValue), T)) As List(Of T)
        Dim selected As T
        Dim result As New List(Of T)()

        For Each kv In Me
            selected = selector(kv)
            If result.Contains(selected) Then Continue For
            result.Add(selected)
        Next

        Return result
    End Function

    '項目の変換
    Public Function [Select](Of T)(ByVal selector As Converter(Of KeyValuePair(Of TKey, TValue), T)) As T()
        Dim list As New List(Of T)()

        For Each kv In Me
            ' The selector runs on every pair right away, not lazily as LINQ would.
            list.Add(selector(kv))
        Next

        Return list.ToArray()
    End Function

    '項目の変換（T の配列に変換するもの）
    Public Function SelectMany(Of T)(ByVal selector _
        As Converter(Of KeyValuePair(Of TKey, TValue), IEnumerable(Of T))) As T()
        Dim list As New List(Of T)()

        For Each kv In Me
            ' A selector that returns Nothing makes AddRange throw ArgumentNullException.
            list.AddRange(selector(kv))
        Next

        Return list.ToArray()
    End Function

    '条件で絞り込む
    Public Function Where(ByVal predicate _
        As Predicate(Of KeyValuePair(Of TKey, TValue))) As PairList(Of TKey, TValue)
        ' Builds a new list in the original order and leaves this list untouched.
        Dim result As New PairList(Of TKey, TValue)()

        For Each kv In Me
            If predicate(kv) Then result.Add(kv)
        Next

        Return result
    End Function

    '条件に一致するか
    Public Function Any(ByVal predicate _
        As Predicate(Of KeyValuePair(Of TKey, TValue))) As Boolean
        ' Stops at the first matching pair.
        Return FirstOrDefault(predicate).HasValue
    End Function

    ' 条件に一致する先頭のデータを取得
    Public Function First(ByVal predicate _
        As Predicate(Of KeyValuePair(Of TKey, TValue))) As KeyValuePair(Of TKey, TValue)
        Dim result = FirstOrDefault(predicate)

        If result.HasValue Then
            Return result.Value
        Else
            Throw New InvalidOperationException("要素がありません。")
        End If
    End Function

    ' 条件に一致する先頭のデータを取得（存在しない場合は初期値）
    Public Function FirstOrDefault(ByVal predicate _
        As Predicate(Of KeyValuePair(Of TKey, TValue))) As KeyValuePair(Of TKey, TValue)?
        For Each kv In Me
            If predicate(kv) Then Return kv
        Next

        ' Returns an empty nullable (HasValue False), which differs from a default pair that holds
        ' a null or zero key.
        Return Nothing
    End Function

    ' 項目をグループ化
    Public Function GroupBy(Of T) _
        (ByVal selector As Converter(Of KeyValuePair(Of TKey, TValue), T)) _
        As PairList(Of T, PairList(Of TKey, TValue))
        Dim result As New PairList(Of T, PairList(Of TKey, TValue))()
        ' Works on a copy so that removals leave this list intact; groups come out in order of
        ' first appearance.
        Dim list = New PairList(Of TKey, TValue)(Me)

        Do
            If list.Count = 0 Then Exit Do

            Dim key = selector(list(0))
            Dim filtered As New PairList(Of TKey, TValue)()

            filtered.Add(list(0))
            list.RemoveAt(0)

            ' Scanning backwards keeps the remaining indices valid after RemoveAt. Inserting each
            ' match at index 1 restores the original order: for A1, B1, A2, A3 it finds A3 and
            ' then A2, giving [A1, A2, A3]. The selector runs on an item once per pass, so it must
            ' return the same key every time.
            For i = list.Count - 1 To 0 Step -1
                Dim kv = list(i)

                If Not Equals(key, selector(kv)) Then
                    Continue For
                End If

                filtered.Insert(1, kv)
                list.RemoveAt(i)
            Next

            result.Add(key, filtered)
        Loop

        Return result
    End Function

    Private Function FindByKey(ByVal key As TKey) As KeyValuePair(Of TKey, TValue)?
        For Each kv In Me
            ' Shared Object.Equals handles null keys and uses the key type's own Equals.
            If Equals(kv.Key, key) Then
                Return kv
            End If
        Next

        Return Nothing
    End Function

    Public Sub ReplaceValue(ByVal index As Integer, ByVal newValue As TValue)
        Dim kv = Me(index)
        ' KeyValuePair cannot be changed, so the slot gets a new pair with the same key; a bad
        ' index throws ArgumentOutOfRangeException.
        Me(index) = New KeyValuePair(Of TKey, TValue)(kv.Key, newValue)
    End Sub

    Public Sub ReplaceValues(ByVal selector As Converter(Of KeyValuePair(Of TKey, TValue), TValue))
        For i = 0 To Count - 1
            ' Replaces values in place; each selector call sees the pair as it is at that moment.
            ReplaceValue(i, selector(Me(i)))
        Next
    End Sub

    Public Function ConvertValues(Of TNewValue)(ByVal selector As Converter(Of KeyValuePair(Of TKey, TValue), TNewValue)) As PairList(Of TKey, TNewValue)
        Dim newList As New PairList(Of TKey, TNewValue)
        Dim kv As KeyValuePair(Of TKey, TValue)

        For i = 0 To Count - 1
            kv = Me(i)
            ' Keeps order and duplicate keys, and leaves this list unchanged.
            newList.Add(kv.Key, selector(kv))
        Next

        Return newList
    End Function
End Class

Public NotInheritable Class Unckecked
    Private Sub New()
    End Sub

    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Explicit)> _
    Private Structure Caster
        <System.Runtime.InteropServices.FieldOffset(0)> _
        Public LongValue As Long
        <System.Runtime.InteropServices.FieldOffset(0)> _
        Public IntValue As Integer
    End Structure

    ''' <summary>
    ''' Reinterprets the bytes instead of converting, so it never throws OverflowException as CInt
    ''' would. On a little-endian machine it keeps the low 32 bits: &amp;H100000005L gives 5, and
    ''' &amp;HFFFFFFFFL gives -1.
    ''' </summary>
    Public Shared Function LongToInteger(ByVal value As Long) As Integer
        Dim c As New Caster
        c.LongValue = value
        Return c.IntValue
    End Function
End Class

#End Region
