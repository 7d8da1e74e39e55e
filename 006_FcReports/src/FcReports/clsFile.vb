' Wraps System.IO and My.Computer.FileSystem calls for files, folders and special folders in one
' structure, and most methods catch exceptions and return False, 0, an empty array or Nothing
' instead of throwing. The wildcard existence check calls the file-listing method and relies on
' its array layout: index 0 is an empty placeholder and matches start at index 1. The folder
' listing uses the same layout. No method reads state set by another, so the calls can be made in
' any order.
Imports System.IO


Namespace FcReports
Public Class fファイル関係

    Public Structure fファイル関係_Data
        Private f As String

#Region "ファイル"
        ''' <summary>
        ''' Splits the path at the last backslash. If the name part has * or ?, it lists the matches
        ''' and returns True when UBound is above 0, which means at least one entry past the empty
        ''' slot 0; for example, C:\out\*.csv with two matches gives UBound 2. A missing folder
        ''' returns False before listing, because GetFiles would throw. Plain names, and paths with
        ''' no backslash, go straight to File.Exists.
        ''' </summary>
        Function Isファイルが存在(ByVal ファイルフルパス As String) As Boolean

            Dim str_filename As String = ""

            If InStrRev(ファイルフルパス, "\") > 0 Then
                Dim ary() As String
                Dim str_folder As String = ""
                str_folder = Mid(ファイルフルパス, 1, InStrRev(ファイルフルパス, "\") - 1)
                str_filename = Mid(ファイルフルパス, InStrRev(ファイルフルパス, "\") + 1)

                If InStr(str_filename, "*") > 0 OrElse InStr(str_filename, "?") > 0 Then
                    If Not Directory.Exists(str_folder) Then Return False
                    ary = ファイル名の全取得(str_folder, str_filename)
                    If UBound(ary) > 0 Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return File.Exists(ファイルフルパス)
                End If
            Else
                Return File.Exists(ファイルフルパス)
            End If


        End Function
        ''' <summary>
        ''' The result has one more element than there are matches: slot 0 is always "" and matches
        ''' start at 1, so no match gives a one-element array with UBound 0. Exceptions from
        ''' GetFiles, such as a missing folder, are not caught here.
        ''' </summary>
        Function ファイル名の全取得(ByVal フォルダフルパス As String, Optional ByVal ワイルドカード As String = "*.*") As String()
            Dim s(0) As String
            s(0) = ""

            Dim sa1() As String = System.IO.Directory.GetFiles(フォルダフルパス, ワイルドカード)
            If UBound(sa1) < 0 Then Return s

            ReDim s(UBound(sa1) + 1)
            s(0) = ""
            For c As Integer = 0 To UBound(sa1)
                s(c + 1) = sa1(c)
            Next

            Return s

        End Function
        Function ファイルを削除(ByVal ファイルフルパス As String) As Boolean

            Try
                File.Delete(ファイルフルパス)

                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
        ''' <summary>
        ''' File.Move does not overwrite, so an existing destination yields False like any other
        ''' exception.
        ''' </summary>
        Function ファイルを移動(ByVal ファイルフルパス_から As String, ByVal ファイルフルパス_へ As String) As Boolean
            Try
                System.IO.File.Move(ファイルフルパス_から, ファイルフルパス_へ)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
        ''' <summary>
        ''' The True argument lets the copy overwrite an existing destination.
        ''' </summary>
        Function ファイルを複写(ByVal ファイルフルパス_から As String, ByVal ファイルフルパス_へ As String) As Boolean
            Try
                System.IO.File.Copy(ファイルフルパス_から, ファイルフルパス_へ, True)

                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
        ''' <summary>
        ''' A rename is done as a move, so the second argument must be a full path and the same
        ''' False-on-failure rule applies.
        ''' </summary>
        Function ファイルの変名(ByVal ファイルフルパス_から As String, ByVal ファイルフルパス_へ As String) As Boolean
            Return ファイルを移動(ファイルフルパス_から, ファイルフルパス_へ)
        End Function
        Function ファイルの属性を取得(ByVal ファイルフルパス As String) As System.IO.FileAttributes
            Dim oFI As System.IO.FileInfo
            Try
                oFI = My.Computer.FileSystem.GetFileInfo(ファイルフルパス)
                Return oFI.Attributes
            Catch ex As Exception
                ' 0 is the empty flag set, so a failed lookup looks the same as a file with no
                ' attributes.
                Return 0
            End Try
        End Function
        Sub ファイルの読み取り専用属性を解除(ByVal ファイルフルパス As String)
            Try
                ' Xor flips only the ReadOnly bit, which the test just found set, so it clears
                ' that bit and keeps the other flags. Errors are ignored.
                If (File.GetAttributes(ファイルフルパス) And FileAttributes.ReadOnly) <> 0 Then
                    File.SetAttributes(ファイルフルパス, _
                       File.GetAttributes(ファイルフルパス) Xor FileAttributes.ReadOnly)
                End If
            Catch ex As Exception

            End Try
        End Sub
        Function ファイルのサイズを取得(ByVal ファイルフルパス As String) As Long
            Dim oFI As System.IO.FileInfo
            Try
                oFI = My.Computer.FileSystem.GetFileInfo(ファイルフルパス)
                Return oFI.Length
            Catch ex As Exception
                ' A file that cannot be read and an empty file both report 0.
                Return 0
            End Try
        End Function
        Function ファイルの作成日を取得(ByVal ファイルフルパス As String) As Date
            Try
                Return File.GetCreationTime(ファイルフルパス)
            Catch ex As Exception
                ' Nothing for a Date is Date.MinValue, which marks failure.
                Return Nothing
            End Try
        End Function
        Function ファイルの更新日を取得(ByVal ファイルフルパス As String) As Date
            Try
                Return File.GetLastWriteTime(ファイルフルパス)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function
#End Region

#Region "フォルダ"
        Function Isフォルダが存在(ByVal フォルダフルパス As String) As Boolean
            Dim str_folder As String = フォルダフルパス
            Try
                Return Directory.Exists(str_folder)
            Catch ex As Exception
                Return False
            End Try

        End Function
        Function フォルダを作成(ByVal フォルダフルパス As String) As Boolean
            Dim str_folder = フォルダフルパス
            Try
                ' CreateDirectory also creates missing parent folders, and it succeeds when the
                ' folder already exists.
                Directory.CreateDirectory(str_folder)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
        Function フォルダを削除(ByVal フォルダフルパス As String) As Boolean
            Dim str_folder As String = フォルダフルパス
            Try
                ' This delete is not recursive, so a folder that still holds entries throws and
                ' the method returns False.
                System.IO.Directory.Delete(str_folder)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
        Function カレントフォルダを取得() As String
            Try
                Dim str_folder As String
                str_folder = System.IO.Directory.GetCurrentDirectory()
                Return str_folder
            Catch ex As Exception
                Return ""
            End Try
        End Function
        ''' <summary>
        ''' Uses the file listing's layout (empty slot 0, matches from 1), but exceptions are caught
        ''' and leave the one-element array.
        ''' </summary>
        Function フォルダ名の全取得(ByVal フォルダフルパス As String, Optional ByVal ワイルドカード As String = "*.*") As String()
            Dim s(0) As String
            s(0) = ""

            Try
                Dim sa1() As String
                sa1 = System.IO.Directory.GetDirectories(フォルダフルパス, ワイルドカード)
                If UBound(sa1) < 0 Then Return s

                ReDim s(UBound(sa1) + 1)
                s(0) = ""
                For c As Integer = 0 To UBound(sa1)
                    s(c + 1) = sa1(c)
                Next
            Catch ex As Exception

            End Try

            Return s


        End Function
#End Region

#Region "特殊フォルダ "
        Function デスクトップ_フォルダ名取得() As String
            Return My.Computer.FileSystem.SpecialDirectories.Desktop
        End Function
        Function AllUsers_フォルダ名取得() As String
            Return My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
        End Function
        Function CurrentUser_フォルダ名取得() As String
            Return My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
        End Function
#End Region
    End Structure

End Class
End Namespace
