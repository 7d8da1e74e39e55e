Option Explicit On
Option Strict On

'Foreach用に独自定義して仮想からバーチャルを作成してForeach可能にしている
''' <summary>
''' オブジェクトの参照を取得
''' </summary>
Public Class cFor(Of T)
	Implements System.Collections.Generic.IEnumerable(Of T), System.Collections.Generic.IEnumerator(Of T)

	''' <summary>
	''' Kept by reference when built from a List, so later changes to that list are seen here.
	''' The array overload copies instead.
	''' </summary>
	Private objList As List(Of T)

	''' <summary>
	''' 処理順を記録
	''' </summary>
	Private m処理順 As en処理順

	Public Enum en処理順
		先頭から = 0
		最後から = 1
	End Enum
	''' <summary>
	''' en処理順.先頭から なら
	''' 　-1 がバッファー上のデフォルトとなっている
	''' en処理順.最後から なら
	''' 　Count がバッファー上のデフォルトとなっている
	''' </summary>
	Private mIndex As Integer

	''' <summary>
	''' The class is its own enumerator, so GetEnumerator returns this same object. Two For Each
	''' loops over it share one index.
	''' </summary>
	Public Sub New(ByVal iList As List(Of T), Optional ByVal i処理順 As en処理順 = en処理順.先頭から)
		Me.objList = iList
		s_先頭に戻す(i処理順)
	End Sub

	''' <summary>
	''' 初期化
	''' </summary>
	Public Sub New(ByVal iList() As T, Optional ByVal i処理順 As en処理順 = en処理順.先頭から)
		If iList Is Nothing Then
			Me.objList = New List(Of T)
		Else
			Me.objList = New List(Of T)(iList)
		End If
		s_先頭に戻す(i処理順)
	End Sub

	''' <summary>
	''' インデックスを初期化
	''' </summary>
	Public Sub s_先頭に戻す(Optional ByVal i処理順 As en処理順 = en処理順.先頭から)
		' The parameter defaults to 先頭から, so calling with no argument switches a backward
		' enumerator to forward. With objList Nothing in backward mode, mIndex is left
		' unchanged.
		m処理順 = i処理順
		If m処理順 = en処理順.先頭から Then
			Me.mIndex = -1
		Else
			If Me.objList IsNot Nothing Then
				Me.mIndex = Me.objList.Count
			End If
		End If
	End Sub
	Public ReadOnly Property _pInt処理中Index() As Integer
		Get
			Return mIndex
		End Get
	End Property

	Public ReadOnly Property Current() As T Implements System.Collections.Generic.IEnumerator(Of T).Current
		Get
			' Throws before the first MoveNext and after the last one, because mIndex is then
			' -1 or Count.
			Return Me.objList.Item(Me.mIndex)
		End Get
	End Property

	Private ReadOnly Property _Current() As Object Implements System.Collections.IEnumerator.Current
		Get
			Return Me.Current
		End Get
	End Property

	''' <summary>
	''' 次のデータへ進める
	''' </summary>
	Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
		If Me.objList Is Nothing Then
			Return False
		End If

		' Forward with 3 items gives indexes 0, 1 and 2, then stops at 3. Backward starts at
		' Count, so it gives 2, 1 and 0, then stops at -1.
		If m処理順 = en処理順.先頭から Then
			Me.mIndex += 1
			If Me.mIndex < Me.objList.Count Then
				Return True
			End If
		Else
			Me.mIndex -= 1
			If 0 <= Me.mIndex Then
				Return True
			End If
		End If
		Return False
	End Function

	''' <summary>
	''' Each For Each starts again from the first (or last) item in the current order, as if
	''' s_先頭に戻す had been called.
	''' </summary>
	Public Function GetEnumerator() As System.Collections.Generic.IEnumerator(Of T) Implements System.Collections.Generic.IEnumerable(Of T).GetEnumerator
		s_先頭に戻す(m処理順)
		Return Me
	End Function

	Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
		Return Me.GetEnumerator
	End Function

	''' <summary>
	''' Does nothing. Use s_先頭に戻す to restart.
	''' </summary>
	Public Sub Reset() Implements System.Collections.IEnumerator.Reset
	End Sub


#Region " IDisposable Support "
       Private disposedValue As Boolean ' To detect redundant calls

       ' IDisposable
       Protected Overridable Sub Dispose(ByVal disposing As Boolean)
           If Not Me.disposedValue Then
               If disposing Then
               End If
           End If
           Me.disposedValue = True
       End Sub

#End Region
       ''' <summary>
       ''' For Each calls this at the end of the loop. It only sets the flag and does not reset the
       ''' index.
       ''' </summary>
       Public Sub Dispose() Implements System.IDisposable.Dispose
           ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
           Dispose(True)
           GC.SuppressFinalize(Me)
       End Sub
End Class
