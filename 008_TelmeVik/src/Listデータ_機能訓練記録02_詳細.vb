' Loads the detail rows of a function-training record into this list from the table named by
' cデータ_機能訓練記録02_詳細._TBL名, ordered by 表示SEQ番号. The rows are filtered by user key, basic-record key,
' or both. The keyed constructor stores the keys and then calls MakeList. Afterwards an item can
' be replaced by its matching 表示SEQ番号, or the list can be re-sorted by that number.
Imports System.Data.SqlClient

Public Class Listデータ_機能訓練記録02_詳細
    Inherits System.Collections.Generic.List(Of cデータ_機能訓練記録02_詳細)
    Public Property _pFK_利用者 As String
    Public Property _p対象年月日 As Date
    Public Property _pFK_機能訓練記録_基本 As Integer
    ''' <summary>
    ''' 新規Listの時に呼ばれる
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(ByVal FK_利用者 As String, ByVal FK_機能訓練記録_基本 As Integer, Optional ByVal adoObj As cAdo = Nothing)
        _pFK_利用者 = FK_利用者
        _pFK_機能訓練記録_基本 = FK_機能訓練記録_基本
        ' When no cAdo is given, AdoObj_Seq is used.
        If adoObj Is Nothing Then adoObj = AdoObj_Seq
        MakeList(adoObj)
    End Sub


    ''' <summary>
    ''' _pFK_利用者,FK_機能訓練記録_基本からLIstを作る
    ''' </summary>
    ''' <remarks>FK_機能訓練記録_基本のみの場合もあるのに注意</remarks>
    Public Sub MakeList(ByVal adoObj As cAdo)

        ' A filter is added only when its key is set: a non-empty user string, or a basic key
        ' above zero. The filters are joined with " And ", so user A01 with key 5 gives [FK_利用者] =
        ' 'A01' And [FK_機能訓練記録_基本] = '5'.
        Dim Where_text As New List(Of String)
        If _pFK_利用者 <> System.String.Empty Then
            ' Single quotes are doubled so that the value stays inside the SQL literal.
            Where_text.Add(String.Format("[FK_利用者] = '{0}'", _pFK_利用者.Replace("'", "''")))
        End If
        If _pFK_機能訓練記録_基本 > 0 Then
            Where_text.Add(String.Format("[FK_機能訓練記録_基本] = '{0}'", _pFK_機能訓練記録_基本))
        End If
        Dim Where_Str As String = System.String.Empty
        For Each wStr As String In Where_text
            If Where_Str <> System.String.Empty Then
                Where_Str &= " And "
            End If
            Where_Str &= wStr
        Next
        ' Each returned row is appended as one item. Nothing clears the list first, so calling
        ' this again adds to the existing items.
        For Each ado As cAdo In New SelectAll(cデータ_機能訓練記録02_詳細._TBL名, Where_Str, "[表示SEQ番号] Asc", adoObj)
            Dim データ As New cデータ_機能訓練記録02_詳細(ado)
            Me.Add(データ)
        Next
    End Sub
    ''' <summary>
    ''' 表示SEQ番号からList内の、cデータ_機能訓練記録_詳細を入れ替える
    ''' </summary>
    ''' <param name="i詳細_データ"></param>
    ''' <returns></returns>
    Public Function f_Exchange詳細_データBy表示SEQ番号(ByVal i詳細_データ As cデータ_機能訓練記録02_詳細) As Boolean
        ' The scan runs from the front, and only the first item with a matching 表示SEQ番号 is
        ' replaced, at the index cFor reports. If nothing matches, the list is left unchanged.
        Dim FOR1 As New cFor(Of cデータ_機能訓練記録02_詳細)(Me, cFor(Of cデータ_機能訓練記録02_詳細).en処理順.先頭から)
        For Each wデータ As cデータ_機能訓練記録02_詳細 In FOR1
            If wデータ.表示SEQ番号 = i詳細_データ.表示SEQ番号 Then
                Me(FOR1._pInt処理中Index) = i詳細_データ
                Return True
            End If
        Next
        Return False
    End Function
    Public Sub s_SortBy表示SEQ番号()
        Me.Sort(New compare記録_詳細)
    End Sub

    Private Class compare記録_詳細
        Implements System.Collections.Generic.IComparer(Of cデータ_機能訓練記録02_詳細)
        Public Overloads Function Compare(ByVal x As cデータ_機能訓練記録02_詳細, ByVal y As cデータ_機能訓練記録02_詳細) As Integer Implements System.Collections.Generic.IComparer(Of cデータ_機能訓練記録02_詳細).Compare
            ' Nothing sorts before any item. Equal 表示SEQ番号 values give 0, and List.Sort is not
            ' stable, so such items may change places.
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            Else
                If x.表示SEQ番号 > y.表示SEQ番号 Then
                    Return 1
                ElseIf x.表示SEQ番号 < y.表示SEQ番号 Then
                    Return -1
                Else
                    Return 0
                End If
            End If
        End Function
    End Class

End Class
