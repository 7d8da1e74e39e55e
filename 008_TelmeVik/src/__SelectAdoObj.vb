''' <summary>
''' Lets a For Each loop walk the rows of a table query through one cAdo object. The outer class
''' only stores the query settings, and each GetEnumerator call builds a new SelectAdo whose
''' constructor runs the query at once. The enumerator hands back the same cAdo object on every
''' step, positioned on the current row, so the loop body reads or writes fields through it.
''' Read-only queries go through GetRs_SelectAll or a built Select statement, and other queries go
''' through GetRs_Update. With the append flag set, an empty result still gives one pass so the body
''' can add a record.
''' </summary>
Public Class __SelectAdoObj
    Implements IEnumerable(Of cAdo)

    Private tblName As String = ""
    Private selectString As String = ""
    Private orderString As String = ""
    Private isReadOnly As Boolean = False
    Private 引継ぎAdoObj As cAdo = Nothing
    Private selectField As String = ""
    Private is追加のためのダミー1回のみループあり As Boolean = False

    Public Sub New(ByVal is読込み専用 As Boolean, ByVal iテーブル名 As String, Optional ByVal iSQL検索条件 As String = "", Optional ByVal iSQLソート条件 As [String] = "", _
         Optional ByVal i引継ぎAdoObj As cAdo = Nothing, Optional ByVal iSelectフィールド As String = "", Optional ByVal isAppendのために1回ループ必要 As Boolean = False)
        ' When the table name is Nothing, the query is forced to read-only whatever is読込み専用 says.
        If iテーブル名 Is Nothing Then
            isReadOnly = True
            tblName = iテーブル名
        Else
            isReadOnly = is読込み専用
            tblName = iテーブル名
        End If
        selectString = iSQL検索条件
        orderString = iSQLソート条件
        引継ぎAdoObj = i引継ぎAdoObj
        selectField = iSelectフィールド
        is追加のためのダミー1回のみループあり = isAppendのために1回ループ必要
    End Sub

    Public Function GetEnumerator() As IEnumerator(Of cAdo) Implements IEnumerable(Of cAdo).GetEnumerator
        ' Each call runs the query again in the SelectAdo constructor, so enumerating the same
        ' object twice queries twice.
        Return New SelectAdo(isReadOnly, tblName, selectString, orderString, 引継ぎAdoObj, selectField, is追加のためのダミー1回のみループあり)
    End Function

    Public Function GetEnumerator1() As System.Collections.IEnumerator Implements IEnumerable.GetEnumerator
        Return New SelectAdo(isReadOnly, tblName, selectString, orderString, 引継ぎAdoObj, selectField, is追加のためのダミー1回のみループあり)
    End Function


    'End Of 列挙オブジェクトジェネレータ
#Region "Enumerator"
    Private Class SelectAdo
        Implements IEnumerator(Of cAdo)
        Implements IDisposable
        Private mAdoObj As cAdo
        Private isFirst As Boolean
        Private is追加のためのダミー1回のみループあり As Boolean

        Public Sub New(ByVal is読込み専用 As Boolean, ByVal iテーブル名 As String, ByVal iSQL検索条件 As String, ByVal iSQLソート条件 As [String], _
             Optional ByVal i引継ぎAdoObj As cAdo = Nothing, Optional ByVal iSelectField As String = "", Optional ByVal isAppendのために1回ループ必要 As Boolean = False)
            is追加のためのダミー1回のみループあり = isAppendのために1回ループ必要
            ' A passed-in cAdo is reused as it stands. Otherwise fc.AdoObj_Seq is taken only for
            ' read-only work while cAdo.Isロック中 is False, and fc.AdoObj_Upd is taken in every other
            ' case.
            If i引継ぎAdoObj Is Nothing Then
                If is読込み専用 = True AndAlso cAdo.Isロック中 = False Then
                    mAdoObj = fc.AdoObj_Seq
                Else
                    mAdoObj = fc.AdoObj_Upd
                End If
            Else
                mAdoObj = i引継ぎAdoObj
            End If
            If is読込み専用 Then
                If "" = iSelectField Then
                    mAdoObj.GetRs_SelectAll(iテーブル名, iSQL検索条件, iSQLソート条件)
                Else
                    Dim s1 As String = " Order By "
                    ' If the sort text already contains ORDER BY (also after a Group By), it is used as
                    ' is. Otherwise " Order By " is prefixed, so "名前" becomes " Order By 名前".
                    If 0 < InStr(UCase(iSQLソート条件), "ORDER BY") Then
                        s1 = ""
                    End If
                    Dim strSQL As String
                    Dim froms As String = ""
                    ' With an empty table name no From clause or [レコード削除情報] Is Null filter is
                    ' added, so iSelectField must carry the rest of the statement. For example,
                    ' field "Count(*)", table "T" and condition "A=1" give "Select Count(*)  From
                    ' [T] Where [レコード削除情報] Is Null   And A=1 ".
                    If "" <> iテーブル名 Then froms = String.Format(" From [{0}] Where [レコード削除情報] Is Null ", iテーブル名)
                    strSQL = String.Format("Select {0} {1} {2} {3}", iSelectField, froms, CStr(IIf("" = iSQL検索条件, "", " And " & iSQL検索条件)), CStr(IIf("" = iSQLソート条件, "", s1 & iSQLソート条件)))
                    mAdoObj.GetRs(strSQL)
                End If
            Else
                If isAppendのために1回ループ必要 Then
                    ' In append mode the caller's condition is replaced, not extended, so only
                    ' rows whose [更新キー] is Null are fetched.
                    iSQL検索条件 = "[更新キー] Is Null"
                End If
                mAdoObj.GetRs_Update(iテーブル名, iSQL検索条件)
            End If
            ' isFirst makes the first MoveNext report the row the recordset already sits on
            ' instead of stepping past it.
            isFirst = True

        End Sub

        Public ReadOnly Property Current() As cAdo Implements IEnumerator(Of cAdo).Current
            Get
                Return mAdoObj
            End Get
        End Property

        Private ReadOnly Property Current1() As Object Implements System.Collections.IEnumerator.Current
            Get
                Return mAdoObj
            End Get
        End Property


        Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
            If mAdoObj.EOF Then
                ' On an empty recordset True is returned once, only in append mode, leaving
                ' Current at EOF for the body to add a row; otherwise the loop never runs.
                If is追加のためのダミー1回のみループあり AndAlso isFirst Then
                    isFirst = False
                    Return True
                Else
                    Return False
                End If
            Else
                If isFirst Then
                    isFirst = False
                    Return True
                End If
                ' From the second call on, the recordset is advanced, and the loop ends as soon as
                ' it reaches EOF.
                mAdoObj.MoveNext()
                If mAdoObj.EOF Then
                    Return False
                End If

            End If
            Return True
        End Function

        ''' <summary>
        ''' Reset does nothing, so this enumerator cannot be rewound; a new loop gets a fresh one
        ''' from GetEnumerator.
        ''' </summary>
        Public Sub Reset() Implements System.Collections.IEnumerator.Reset

        End Sub

        Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                End If
            End If
            ' Dispose only sets this flag and does not close or release mAdoObj, so a passed-in
            ' cAdo stays with its caller.
            Me.disposedValue = True
        End Sub

#Region " IDisposable Support "
        ' Visual Basic がこのコードを正しく実装できるように追加されました。
        Public Sub Dispose() Implements IDisposable.Dispose
            ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

    End Class
#End Region

End Class
