Namespace xData
    ''' <summary>
    ''' File and folder helpers used through fc.fファイル関係. Failures return False, 0 or Nothing
    ''' instead of throwing. The list functions return the full paths from index 1; index 0 is
    ''' always "".
    ''' </summary>
    Public Structure fファイル関係_Data
        Private m未使用 As Byte

        ''' <summary>A name with * or ? is true when some file in its folder matches.</summary>
        Public Function Isファイルが存在(ByVal ファイルフルパス As String) As Boolean
            Dim name As String = Mid(ファイルフルパス, InStrRev(ファイルフルパス, "\") + 1)
            If InStrRev(ファイルフルパス, "\") > 0 AndAlso (name.Contains("*") OrElse name.Contains("?")) Then
                Return UBound(ファイル名の全取得(Left(ファイルフルパス, InStrRev(ファイルフルパス, "\") - 1), name)) > 0
            End If
            Return File.Exists(ファイルフルパス)
        End Function
        Private Shared Function 先頭に空(ByVal names() As String) As String()
            Dim ret(names.Length) As String
            ret(0) = ""
            ' Names as the callers parse them on Windows, with "\" between folder and name (Mono gives "/").
            For i As Integer = 0 To names.Length - 1 : ret(i + 1) = names(i).Replace(Path.DirectorySeparatorChar, "\"c) : Next
            Return ret
        End Function
        Public Function ファイル名の全取得(ByVal フォルダフルパス As String, Optional ByVal ワイルドカード As String = "*.*") As String()
            Try
                ' As on Windows, the wildcard matches a name whatever its case ("*.CSV" finds a.csv) and "*.*" every name.
                Return 先頭に空(Array.FindAll(Directory.GetFiles(フォルダフルパス), Function(f) ワイルドカード = "*.*" OrElse LCase(Path.GetFileName(f)) Like LCase(ワイルドカード)))
            Catch ex As Exception
                Return New String() {""}
            End Try
        End Function
        Public Function フォルダ名の全取得(ByVal フォルダフルパス As String, Optional ByVal ワイルドカード As String = "*.*") As String()
            Try
                Return 先頭に空(Directory.GetDirectories(フォルダフルパス, ワイルドカード))
            Catch ex As Exception
                Return New String() {""}
            End Try
        End Function
        Private Shared Function 実行(ByVal 処理 As Action) As Boolean
            Try
                処理()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
        Public Function ファイルを削除(ByVal ファイルフルパス As String) As Boolean
            Return 実行(Sub() File.Delete(ファイルフルパス))
        End Function
        ''' <summary>Does not overwrite: an existing target gives False.</summary>
        Public Function ファイルを移動(ByVal から As String, ByVal へ As String) As Boolean
            Return 実行(Sub() File.Move(から, へ))
        End Function
        Public Function ファイルの変名(ByVal から As String, ByVal へ As String) As Boolean
            Return ファイルを移動(から, へ)
        End Function
        ''' <summary>Overwrites an existing target.</summary>
        Public Function ファイルを複写(ByVal から As String, ByVal へ As String) As Boolean
            Return 実行(Sub() File.Copy(から, へ, True))
        End Function
        Public Sub ファイルの読み取り専用属性を解除(ByVal ファイルフルパス As String)
            実行(Sub() File.SetAttributes(ファイルフルパス, File.GetAttributes(ファイルフルパス) And Not FileAttributes.ReadOnly))
        End Sub
        Public Function ファイルのサイズを取得(ByVal ファイルフルパス As String) As Long
            Dim size As Long = 0
            実行(Sub() size = New FileInfo(ファイルフルパス).Length)
            Return size
        End Function
        Public Function ファイルの更新日を取得(ByVal ファイルフルパス As String) As Date
            If Not File.Exists(ファイルフルパス) Then Return Nothing
            Return File.GetLastWriteTime(ファイルフルパス)
        End Function
        Public Function Isフォルダが存在(ByVal フォルダフルパス As String) As Boolean
            Return Directory.Exists(フォルダフルパス)
        End Function
        ''' <summary>Creates missing parents too; an existing folder is success.</summary>
        Public Function フォルダを作成(ByVal フォルダフルパス As String) As Boolean
            Return 実行(Sub() Directory.CreateDirectory(フォルダフルパス))
        End Function
        ''' <summary>Only an empty folder is deleted.</summary>
        Public Function フォルダを削除(ByVal フォルダフルパス As String) As Boolean
            Return 実行(Sub() Directory.Delete(フォルダフルパス))
        End Function
        Public Function カレントフォルダを取得() As String
            Return Directory.GetCurrentDirectory()
        End Function
        Public Function デスクトップ_フォルダ名取得() As String
            Return Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        End Function
    End Structure
End Namespace
