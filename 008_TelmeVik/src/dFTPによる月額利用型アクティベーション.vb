' A form that runs one activation attempt a second after it loads. It splits the stored
' authentication number on hyphens and checks that its second and third parts are six characters
' each. From these it builds an ".act" file name and downloads that file from the activation
' server into a local download folder. It keeps the file's text in New認証番号, overwrites the local
' copy, deletes it, and sets Isアクティベーション成功. Load resets both shared fields, so callers read them
' only after the form closes.
Imports System.Windows.Forms

Public Class dFTPによる月額利用型アクティベーション

    Public Shared Isアクティベーション成功 As Boolean
    Public Shared New認証番号 As String
    Public Shared 入力_認証時の事業所番号 As String

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first means the tick runs only once.
        Timer1.Enabled = False

        Dim dir As String = fc.aシステム関係.実行時のEXEパス() & "\download"
        mローカルのEXE自動アップデート.最新のFC圧縮EXE_パス = mローカルのEXE自動アップデート.f_EX_ファイル名の取得()
        mローカルのEXE自動アップデート.空のDownloadフォルダを作成(dir)

        Dim v確認パスURL As String = ""
        Dim v認証パス As String = ""
        Dim v認証用ファイル As String = ""

        Dim v認証キー配列 As String() = Split(PropDB.FC_認証番号, "-")
        ' Padding to seven elements lets indexes 1 and 2 be read safely when the number has fewer
        ' hyphens; the missing parts then fail the checks.
        ReDim Preserve v認証キー配列(6)
        If fc.s文字関係.Is数値(v認証キー配列(1), True, True) AndAlso fc.s文字関係.Is全部数字(v認証キー配列(2)) Then
            If Len(v認証キー配列(1)) = 6 Then
            Else
                GoTo label_認証失敗
            End If
            If Len(v認証キー配列(2)) = 6 Then
            Else
                GoTo label_認証失敗
            End If

            Dim v認証番号 As String
            ' For the parts "123456" and "789012", Mid gives "456" and "78", so the name becomes
            ' "<office>_45678.act".
            v認証用ファイル = PropDB.FC_認証時の事業所番号(False) & "_" & Mid(v認証キー配列(1), 4, 3) & Mid(v認証キー配列(2), 1, 2) & ".act"
            ' If an office number was entered at authentication, it replaces the stored one in the
            ' file name.
            If "" <> 入力_認証時の事業所番号 Then
                v認証番号 = Mid(v認証キー配列(1), 4, 3) & Mid(v認証キー配列(2), 1, 2)
                v認証用ファイル = 入力_認証時の事業所番号 & "_" & v認証番号 & ".act"
            End If

            v確認パスURL = "http://www.activation-server.example/activate_v5/activate_data/"

            ' A failed download closes the form with success still False and no message.
            If mダウンロード_アップロード.DownloadFile(v確認パスURL, v認証用ファイル, "YOUR_DOWNLOAD_USER", "YOUR_DOWNLOAD_PASSWORD", dir & "\" & v認証用ファイル) = False Then
                Me.Close()
                Return
            End If

            Dim x新認証用ファイルパス As String = dir & "\" & v認証用ファイル
            If fc.fファイル関係.Isファイルが存在(x新認証用ファイルパス) = False Then
                Me.Close()
                Return
            End If

            Dim dateNow As DateTime = fc.d日付関係.当日()
            Dim v文書日付 As String = String.Format("日付：{0}", fc.d日付関係.和暦YMDHMS(dateNow))

            Try
                New認証番号 = My.Computer.FileSystem.ReadAllText(x新認証用ファイルパス)
                ' The downloaded content is replaced by a dated line before the file is deleted.
                My.Computer.FileSystem.WriteAllText(x新認証用ファイルパス, v文書日付, False)
            Catch ex As Exception
                MsgBox("ファイルが書込めません")
                Me.Close()
                Return
            End Try

            If fc.fファイル関係.Isファイルが存在(x新認証用ファイルパス) Then
                fc.fファイル関係.ファイルを削除(x新認証用ファイルパス)
            End If


            Isアクティベーション成功 = True
            Me.Close()

        Else
' Control reaches this label from the Else branch and from either length check.
label_認証失敗:
            MsgBox("アクティベーション(認証)が失敗しました。")
            Me.Close()
            Return
        End If


    End Sub

    Private Sub dFTPによる月額利用型アクティベーション_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Isアクティベーション成功 = False
        New認証番号 = ""

        Timer1.Interval = 1000
        Timer1.Enabled = True
    End Sub
End Class
