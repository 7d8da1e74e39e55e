''' <summary>
''' Runs the backup for mbk through FcBackupKit (mBackup.DoExtBackup into mBackup.mBackupRestoreFullPath),
''' either in TelmeVik's backup dialog, which starts the work once shown and closes after it, or
''' without a window (クライアントForm_実行_BG). Closing the dialog during the work stops it.
''' </summary>
Public Class cダイアログ_バックアップと復旧
    Private ReadOnly クライアントForm As New dダイアログ_バックアップと復旧
    Private ReadOnly is復旧前の強制バックアップ As Boolean
    Private is実行中 As Boolean
    Public Is画面表示 As Boolean = True
    Public Isバックアップ完了 As Boolean

    ''' <summary>The web helper only backs up: isバックアップ is True from its one caller.</summary>
    Public Sub New(ByVal isバックアップ As Boolean, ByVal is復旧前の強制バックアップ As Boolean)
        Me.is復旧前の強制バックアップ = is復旧前の強制バックアップ
        AddHandler クライアントForm.Shown, Sub() クライアントForm_実行_BG()
        AddHandler クライアントForm.FormClosing, AddressOf クライアントForm_Closing
    End Sub

    Public Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Public ReadOnly Property Is強制終了実施 As Boolean
        Get
            Return mBackup.Is強制終了
        End Get
    End Property

    Public Sub クライアントForm_実行_BG()
        is実行中 = True
        クライアントForm.Text = "バックアップ中です..."
        fc.AdoObj_Seq.Close() ' opens the database as TelmeVik's login does, which gives PropRes the server a .SB_ backup names
        Isバックアップ完了 = mBackup.DoExtBackup(mBackup.mBackupRestoreFullPath, クライアントForm.lblMsg, クライアントForm.pbar進行状況, is復旧前の強制バックアップ)
        is実行中 = False
        If Is画面表示 Then クライアントForm.Close()
    End Sub

    ''' <summary>A close during the work asks the backup to stop; the dialog closes once it has.</summary>
    Private Sub クライアントForm_Closing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        If is実行中 Then
            mBackup.Is強制終了 = True
            e.Cancel = True
        End If
    End Sub
End Class
