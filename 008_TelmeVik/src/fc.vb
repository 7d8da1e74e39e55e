' Holds the program's global state and the startup sequence. Edition and trial flags are derived
' from the stored edition, authentication data and the cached company record. The ini file beside
' the EXE is verified, restored from its backup or generated, and its MSEE keys feed the server
' and database names that the three shared connection objects open with. _Init runs the startup
' checks in order and reads command-line flags into the edition state. Named mutexes on the EXE
' name detect a second running copy, both for normal launches and for the restore mode handled by
' _Do復旧処理.
Imports System.Data.SqlClient

Public Module fc

    Public Const 初期値_食事おやつ_午後のみ As String = "午後のみ"
    Public Const 初期値_食事おやつ_午前と午後 As String = "午前と午後"

    ''' <summary>
    ''' Set True just before a startup message box; most callers then pump events for about a second
    ''' (ten 100 ms sleeps, each followed by DoEvents) so the splash screen can close before the box
    ''' appears.
    ''' </summary>
    Public Isスプラッシュスクリーン消去 As Boolean

    Public aシステム関係 As xData.aシステム関係_DATA
    Public cカーソル関係 As xData.cカーソル関係_DATA
    Public iアイコン関係 As xData.iアイコン関係_DATA
    Public s文字関係 As xData.s文字関係_DATA
    Public d日付関係 As xData.d日付関係_DATA
    Public fファイル関係 As xData.fファイル関係_Data
    Public nネットワーク関係 As xData.nネットワーク関係_Data
    Public gグラフィック関係 As xData.gグラフィック関係_Data
    Public gグラフィック関係_印刷専用 As xData.gグラフィック関係_Data
    Public fcDll郵便番号辞書 As fcZC.fc郵便番号辞書
    Public User_Updaterからの自動起動 As String

    Public _印刷ビットマップ_データ As System.Drawing.Image
    Public __IsWait_Ado As Boolean
    Public IniFc As cIniFile
    Public IniMsg As cIniFile
    Public IniColor As cIniFile
    Public __Is管理情報レコードなし As Boolean = False
    ''' <summary>
    ''' Starts as a one-element array holding Nothing; _Init replaces it with a copy of the real
    ''' command-line arguments, which _Is直接ページ指定 later scans.
    ''' </summary>
    Public コマンドライン As String() = New String(0) {}
    Private isプログラムの終了 As Boolean = False

#Region "エディションについて"
    Private 期間限定期日 As System.DateTime

    ''' <summary>
    ''' The first read fills 期間限定期日 with a fixed date while it is still a null date; the result is
    ''' True while today is on or before that date, and while True, Is体験版モード reports False.
    ''' </summary>
    Public ReadOnly Property Is期間限定の体験版() As Boolean
        Get
            If mAdo.isNullDate(期間限定期日) Then
                期間限定期日 = CDate("平成21年5月15日")
            End If

            Is期間限定の体験版 = (d日付関係.当日 <= 期間限定期日)
        End Get
    End Property
    Public ReadOnly Property Is製品版() As Boolean
        Get
            ' Only the two home-care editions count here; any other edition value, including
            ' 高齢者住宅版, gives False.
            Is製品版 = (Is居宅支援モード OrElse Isサービス提供モード)
        End Get
    End Property

    ''' <summary>
    ''' The setter does not look at value: assigning True or False both switch the edition to
    ''' 居宅_支援版, which is how _Init sets the default before reading flags.
    ''' </summary>
    Public Property Is居宅支援モード() As Boolean
        Get
            Is居宅支援モード = (aシステム関係.__Edition = en.FC_エディション.居宅_支援版)
        End Get
        Set(ByVal value As Boolean)
            aシステム関係.__Edition = en.FC_エディション.居宅_支援版
        End Set
    End Property

    Public Property Isサービス提供モード() As Boolean
        Get
            Isサービス提供モード = (aシステム関係.__Edition = en.FC_エディション.居宅_提供版)
        End Get
        Set(ByVal value As Boolean)
            ' No change while Is施設系 is True; Is施設系 ORs four getters that each return False, so the
            ' edition is switched to 居宅_提供版.
            If Is施設系 Then
            Else
                aシステム関係.__Edition = en.FC_エディション.居宅_提供版
            End If
        End Set
    End Property

#Region "居住支援モード"
    Private mIs利用管理_費用設定画面 As Boolean = False
    Public Property Is利用管理_費用設定画面() As Boolean
        Get
            Return mIs利用管理_費用設定画面
        End Get
        Set(ByVal value As Boolean)
            mIs利用管理_費用設定画面 = value
        End Set
    End Property


    Private mIs高齢者住宅版認証済み As Boolean = False
    Public Property Is高齢者住宅版_認証済み() As Boolean
        Get
            Return mIs高齢者住宅版認証済み
        End Get
        Set(ByVal value As Boolean)
            mIs高齢者住宅版認証済み = value
        End Set
    End Property
    Public Property Is居住モード() As Boolean
        Get
            Is居住モード = (aシステム関係.__Edition = en.FC_エディション.高齢者住宅版)
        End Get
        Set(ByVal value As Boolean)
            ' The edition only switches once Is高齢者住宅版_認証済み is True, which is why the "-9" flag in
            ' _Init sets that flag before this property.
            If Is高齢者住宅版_認証済み Then
                aシステム関係.__Edition = en.FC_エディション.高齢者住宅版
            End If
        End Set
    End Property
#End Region

#Region "小規模多機能版"
    Private mIs小規模多機能版認証済み As Boolean = False

    Public Property Is小規模多機能版_認証済み() As Boolean
        Get
            Return mIs小規模多機能版認証済み
        End Get
        Set(ByVal value As Boolean)
            mIs小規模多機能版認証済み = value
        End Set
    End Property
#End Region

#Region "複合型サービス"
    Private mIs複合型サービス版認証済み As Boolean = False
    Public Property Is複合型サービス版_認証済み() As Boolean
        Get
            Return mIs複合型サービス版認証済み
        End Get
        Set(ByVal value As Boolean)
            mIs複合型サービス版認証済み = value
        End Set
    End Property
#End Region


    ''' <summary>
    ''' The getter is fixed at False and the setter keeps nothing, so "-4" in _Init changes nothing;
    ''' Is特養版, Is小規模特養版 and Is老健版 follow the same pattern.
    ''' </summary>
    Public Property Is生活介護版() As Boolean
        Get
            Is生活介護版 = False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Private mIs生活介護_ワイド版 As Boolean
    Public Property Is生活介護_ワイド版() As Boolean
        Get
            Is生活介護_ワイド版 = mIs生活介護_ワイド版
        End Get
        Set(ByVal value As Boolean)
            mIs生活介護_ワイド版 = value
        End Set
    End Property

    Private m特養版_サービス種類 As Integer = 51
    Public Property 特養版_サービス種類() As Integer
        Get
            Return m特養版_サービス種類
        End Get
        Set(ByVal value As Integer)
            m特養版_サービス種類 = value
        End Set
    End Property

    Public Property Is特養版() As Boolean
        Get
            Is特養版 = False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property Is小規模特養版() As Boolean
        Get
            Is小規模特養版 = False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property Is老健版() As Boolean
        Get
            Is老健版 = False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public ReadOnly Property Is施設系() As Boolean
        Get
            Is施設系 = (Is生活介護版 OrElse Is特養版 OrElse Is老健版 OrElse Is小規模特養版)
        End Get
    End Property

    Public Property Is体験版モード() As Boolean
        Get
            ' An active time-limited trial overrides both triggers below, so this reports False
            ' until that period ends.
            If Is期間限定の体験版 Then
                Return False
            End If
            If Is体験版ボタン押下による体験版モード Then
                Return True
            End If
            If Is認証番号不整合による体験版モード Then
                Return True
            End If
            Return False
        End Get
        Set(ByVal value As Boolean)
            ' Only True records anything: the install date becomes the limited-trial end date
            ' while that period is active, otherwise today; assigning False leaves any stored
            ' date, so Is体験版ボタン押下による体験版モード stays True.
            If value Then
                If Is期間限定の体験版 Then
                    PropDB.FC_体験版用インストール日時 = 期間限定期日
                Else
                    PropDB.FC_体験版用インストール日時 = d日付関係.当日
                End If
            End If
        End Set
    End Property
#End Region

#Region "事業所番号による縛り"
    Public ReadOnly Property Is体験版ボタン押下による体験版モード() As Boolean
        Get
            ' Any non-null install date stored in PropDB counts as the trial having been chosen.
            If Not mAdo.isNullDate(PropDB.FC_体験版用インストール日時) Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    Public ReadOnly Property Is認証番号不整合による体験版モード() As Boolean
        Get
            ' With no cached company record this reports no mismatch.
            If Not mCashManager.mJisyaJoho Is Nothing Then
                Dim sclsJisyaCash As cデータ_登録_自社情報 = mCashManager.mJisyaJoho
                ' Every column from Column11_調査 to Column98 is compared with 事業所番号; a single equal
                ' column clears the mismatch, and True is returned only when none match.
                For i As Integer = cデータ_登録_自社情報.Column.Column11_調査 To cデータ_登録_自社情報.Column.Column98 Step 1
                    If sclsJisyaCash(i) = sclsJisyaCash.事業所番号 Then
                        Return False
                    End If
                Next
                Return True
            End If
            Return False
        End Get
    End Property
#End Region

    Public ReadOnly Property Is居宅介護支援のみ() As Boolean
        Get
            ' Needs code 43 or 46 to be provided, otherwise False at once.
            If mCashManager.Get自社情報().Is自社_サービス提供事業所(43) = False AndAlso mCashManager.Get自社情報().Is自社_サービス提供事業所(46) = False Then
                Return False
            End If
            ' Any other provided code in 11 to 98 disqualifies: for example 43 plus 13 gives
            ' False, while 43 alone gives True.
            For i As Integer = 11 To 98 Step 1
                If i = 43 OrElse i = 46 Then
                    '' Skip
                Else
                    If mCashManager.Get自社情報().Is自社_サービス提供事業所(i) Then
                        Return False
                    End If
                End If
            Next
            Return True
        End Get
    End Property
    Public ReadOnly Property Isサービス提供のみ() As Boolean
        Get
            ' The reverse of Is居宅介護支援のみ: 43 or 46 rules this out, then the first other provided
            ' code in 11 to 98 returns True, and none gives False.
            If mCashManager.Get自社情報().Is自社_サービス提供事業所(43) OrElse mCashManager.Get自社情報().Is自社_サービス提供事業所(46) Then
                Return False
            End If
            For i As Integer = 11 To 98 Step 1
                If i = 43 OrElse i = 46 Then
                    '' Skip
                Else
                    If mCashManager.Get自社情報().Is自社_サービス提供事業所(i) Then
                        Return True
                    End If
                End If
            Next
            Return False
        End Get
    End Property

    Public ReadOnly Property Isネットワークタイプ() As Boolean
        Get
            ' More than one client, as computed from the authentication number, makes this the
            ' network type; Isスタンダードタイプ is its negation.
            Return m認証.Calc認証番号からクライアント数_計算("", "") > 1
        End Get
    End Property

    Public ReadOnly Property Isスタンダードタイプ() As Boolean
        Get
            Return Not Isネットワークタイプ
        End Get
    End Property

    Public ReadOnly Property IsUnitTesting() As Boolean
        Get
            Return cAdo.IsCe
        End Get
    End Property

#Region "ファイル パス"
    Private mFirstCareIniファイル名 As String
    Private mバックアップ_フォルダ名 As String
    Private mバックアップIniファイル名 As String
    Private mバックアップBakファイル名 As String
    Private mEXEと同じフォルダIniファイル名 As String
    ''' <summary>
    ''' All paths are rebuilt from the EXE folder on each call; the iniバックアップ folder beside the EXE
    ''' holds both a .Bak working copy and the backup ini.
    ''' </summary>
    Private Sub s_initIniFile()
        mFirstCareIniファイル名 = "FirstCare.ini"
        mバックアップ_フォルダ名 = aシステム関係.実行時のEXEパスを追加した完全パスを作成("iniバックアップ")
        mバックアップIniファイル名 = mバックアップ_フォルダ名 & "\" & mFirstCareIniファイル名
        mバックアップBakファイル名 = mバックアップ_フォルダ名 & "\FirstCare.Bak"
        mEXEと同じフォルダIniファイル名 = aシステム関係.実行時のEXEパスを追加した完全パスを作成(mFirstCareIniファイル名)
    End Sub

    Private Sub s_verifyFile_FirstCareIni()
        s_initIniFile()
        Dim i As Integer = 0
        ' Two passes: on the first, a missing instance or db key copies the backup ini over the
        ' live one so the second pass rereads it; if no backup exists, or the second pass still
        ' lacks a key, a message is shown and the program is forcibly ended.
        While 2 > i
            i += 1
            IniFc = New cIniFile(mEXEと同じフォルダIniファイル名)
            If "" = IniFc.GetString("MSEE", "instance") OrElse "" = IniFc.GetString("MSEE", "db") Then
                If 1 = i _
                AndAlso fファイル関係.Isフォルダが存在(mバックアップ_フォルダ名) _
                AndAlso fファイル関係.Isファイルが存在(mバックアップIniファイル名) Then
                    ''復旧
                    fファイル関係.ファイルを複写(mバックアップIniファイル名, mEXEと同じフォルダIniファイル名)
                Else
                    Isスプラッシュスクリーン消去 = True
                    ''' msgBoxがスプラッシュスクリーンより先に表示されるので、スプラッシュスクリーンを消す。
                    For n As Integer = 1 To 10
                        _Sleep(100)
                        _DoEvents()
                    Next

                    Dim s As String = "FirstCare.ini ファイルが破損しているので起動できません。" & vbCr _
                                          & "  (MSEE セクション不良)"
                    MsgBox(s)
                    aシステム関係.強制終了()
                    Exit While
                End If
            End If
        End While
    End Sub

    ''' <summary>
    ''' The live ini is copied to the .Bak file first and only promoted to the backup ini when that
    ''' copy is non-empty, so a zero-length live ini never overwrites a good backup; any exception
    ''' is shown and swallowed.
    ''' </summary>
    Public Sub s_BackupFile_FirstCareIni()
        s_initIniFile()
        Try
            If fファイル関係.Isフォルダが存在(mバックアップ_フォルダ名) Then
            Else
                fファイル関係.フォルダを作成(mバックアップ_フォルダ名)
            End If

            fファイル関係.ファイルを複写(mEXEと同じフォルダIniファイル名, mバックアップBakファイル名)
            If 0 < fファイル関係.ファイルのサイズを取得(mバックアップBakファイル名) Then
                fファイル関係.ファイルを複写(mバックアップBakファイル名, mバックアップIniファイル名)

            End If
        Catch ex As Exception
            MsgBox("FirstCare.iniのバックアップが失敗しました。 - " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region

#Region "単位変換"
    ''' <summary>
    ''' Nothing gives 0. With isマイナス記号_許可 a leading "-" is stripped and applied as the sign, so
    ''' "-3.9" gives -3; without the flag, Val sees the "-" itself.
    ''' </summary>
    Public Function ToInt(ByVal s As String, Optional ByVal isマイナス記号_許可 As Boolean = False) As Integer
        If s Is Nothing Then
            Return 0
        End If
        Dim sign As Integer = 1
        If isマイナス記号_許可 Then
            If "-" = Mid(s, 1, 1) Then
                sign = -1
                s = Mid(s, 2)
            End If
        End If
        If 0 < InStr(s, ".") Then
            ' Everything after the decimal point is dropped and only the last nine integer digits
            ' are kept: "1234567890.5" becomes "234567890".
            s = Right("000000000" & Mid(s, 1, InStr(s, ".") - 1), 9)
            ToInt = CInt(Val(s) * sign)
        Else
            If (s文字関係.Is数値(s, True, True)) Then
                ' Numeric text is zero-padded and trimmed to its last nine characters; other text
                ' keeps its first nine, and Val reads up to the first non-numeric character, so
                ' "12ab" gives 12.
                s = Right("000000000" & s, 9)
            Else
                s = Mid(s, 1, 9)
            End If
            ToInt = CInt(Val(s) * sign)
        End If
    End Function

    ''' <summary>
    ''' Each byte becomes unpadded uppercase hex followed by a comma: {10, 255} gives "A,FF,", and
    ''' an empty array gives "".
    ''' </summary>
    Public Function To16進数文字列FromByteArray(ByVal bytes() As Byte) As String
        Dim ret As String = ""
        For Each b As Byte In bytes
            ret &= Hex(b) & ","
        Next
        Return ret
    End Function

    Public Function ToByteArrayFrom16進数文字列(ByVal s As String) As Byte()
        Dim ret() As Byte = {}

        Dim sAry() As String = Split(s, ",")
        ' Drops the empty element left by the trailing comma, so "A,FF," splits into three and
        ' becomes {10, 255}; a one-element result is kept, so an empty input yields a single zero
        ' byte.
        If 1 < sAry.Length Then
            If "" = sAry(sAry.Length - 1) Then
                ReDim Preserve sAry(sAry.Length - 1 - 1)
            End If
        End If

        ReDim ret(sAry.Length - 1)
        For i As Integer = 0 To sAry.Length - 1
            ' Empty entries inside the list leave their byte at 0.
            If "" = sAry(i) Then
                Continue For
            End If
            ret(i) = ToByte(sAry(i), True)
        Next
        Return ret
    End Function

    Public Function ToByte(ByVal s As String, Optional ByVal is16進数 As Boolean = False) As Byte
        If is16進数 Then
            ' A digit's value is its 1-based position in this string, so "0" and any character not
            ' found (position 0) count as 0: "1F" gives 1*16+15 = 31. Input longer than two
            ' characters falls through to the decimal path.
            Dim ecl As String = "123456789ABCDEF"
            If 1 = Len(s) Then
                Return CByte(InStr(ecl, UCase(Mid(s, 1, 1))))
            ElseIf 2 = Len(s) Then
                Return CByte((InStr(ecl, UCase(Mid(s, 1, 1))) * 16) + (InStr(ecl, UCase(Mid(s, 2, 1)))))
            End If
        End If
        ' Decimal path; CByte throws an OverflowException when the integer is outside 0 to 255.
        Return CByte(ToInt(s))
    End Function

#End Region

    ''' <summary>
    ''' Server and database are resolved on every read, filling PropRes on first use; the object is
    ''' created and opened once, and later reads call Close on the cached one before returning it.
    ''' </summary>
    Public ReadOnly Property AdoObj_Upd() As cAdo
        Get
            Dim Ds As String = ""
            Dim Db As String = ""
            get_DsDb(Ds, Db)
            If mAdoObj_Upd Is Nothing Then
                mAdoObj_Upd = New cAdo(True)
                mAdoObj_Upd.OpenAdo(Ds, Db)
            Else
                mAdoObj_Upd.Close()
            End If
            Return mAdoObj_Upd
        End Get
    End Property

    ''' <summary>
    ''' Reads the ini directly (isSaveToPropRes False) instead of PropRes, then closes and recreates
    ''' all three connection objects.
    ''' </summary>
    Public Sub _AdoObj_ReNew(Optional ByVal isテーブル作成モード As Boolean = False)
        Dim Ds As String = ""
        Dim Db As String = ""
        get_DsDb(Ds, Db, False)
        If Not mAdoObj_Upd Is Nothing Then
            mAdoObj_Upd.CloseAll()
        End If
        mAdoObj_Upd = New cAdo(True)
        mAdoObj_Upd.OpenAdo(Ds, Db)

        If Not mAdoObj_Seq Is Nothing Then
            mAdoObj_Seq.CloseAll()
        End If
        mAdoObj_Seq = New cAdo(False)
        mAdoObj_Seq.OpenAdo(Ds, Db)

        If Not mAdoObj_Cash Is Nothing Then
            mAdoObj_Cash.CloseAll()
        End If
        mAdoObj_Cash = New cAdo(False)
        mAdoObj_Cash.OpenAdo(Ds, Db)

        ' Outside table-creation mode an empty K_管理情報 gets one record with 登録番号 0 and today as the
        ' initial install date, written through the AdoObj_Upd getter.
        If Not isテーブル作成モード Then
            Dim Count As Integer = AdoObj_Upd.GetRs_SelectCount("K_管理情報", "", "", False)
            If 0 = Count Then
                ''管理レコード生成処理
                AdoObj_Upd.GetRs_Update("K_管理情報", "")
                AdoObj_Upd.Append()
                AdoObj_Upd.SetInt("登録番号", 0)
                AdoObj_Upd.SetDate("初期インストール日時", d日付関係.当日)
                AdoObj_Upd.Update()
            End If
            ' The sequential object is recreated once more after that insert.
            If Not mAdoObj_Seq Is Nothing Then
                mAdoObj_Seq.CloseAll()
            End If
            mAdoObj_Seq = New cAdo(False)
            mAdoObj_Seq.OpenAdo(Ds, Db)
            ' The version query goes through the AdoObj_Seq getter, which resolves names with
            ' saving on, so PropRes gets filled from the ini when it was still empty.
            If "" = PropRes.SQL_DbName Then
                AdoObj_Seq.GetRs("Select @@Version")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Created lazily by their getters and replaced by _AdoObj_ReNew; the update object is
    ''' constructed with True, the other two with False.
    ''' </summary>
    Private mAdoObj_Upd As cAdo = Nothing
    Private mAdoObj_Seq As cAdo = Nothing
    Private mAdoObj_Cash As cAdo = Nothing

    Public ReadOnly Property AdoObj_Seq() As cAdo
        Get
            ' ロック中の時は、Upd に問い合わせをする。
            If cAdo.Isロック中 Then
                Return AdoObj_Upd
            End If
            Dim Ds As String = ""
            Dim Db As String = ""
            get_DsDb(Ds, Db)
            If mAdoObj_Seq Is Nothing Then
                mAdoObj_Seq = New cAdo(False)
                mAdoObj_Seq.OpenAdo(Ds, Db)
            Else
                mAdoObj_Seq.Close()
            End If

            Return mAdoObj_Seq
        End Get
    End Property

    ''' <summary>
    ''' Same lazy-open and Close-on-reuse pattern as AdoObj_Upd, for a third object kept apart for
    ''' cache loading.
    ''' </summary>
    Public ReadOnly Property __キャッシュ読込み専用_AdoObj() As cAdo
        Get
            Dim Ds As String = ""
            Dim Db As String = ""
            get_DsDb(Ds, Db)
            If mAdoObj_Cash Is Nothing Then
                mAdoObj_Cash = New cAdo(False)
                mAdoObj_Cash.OpenAdo(Ds, Db)
            Else
                mAdoObj_Cash.Close()
            End If

            Return mAdoObj_Cash
        End Get
    End Property

    Sub _AdoObj_CloseAll()

        ' Close logging is switched off only around the three CloseAll calls; clearing the fields
        ' afterwards makes the next getter read open fresh objects.
        cAdo.IsCloseLogなし = True
        If Not mAdoObj_Upd Is Nothing Then
            mAdoObj_Upd.CloseAll()
        End If
        If Not mAdoObj_Seq Is Nothing Then
            mAdoObj_Seq.CloseAll()
        End If
        If Not mAdoObj_Cash Is Nothing Then
            mAdoObj_Cash.CloseAll()
        End If
        cAdo.IsCloseLogなし = False
        mAdoObj_Upd = Nothing
        mAdoObj_Seq = Nothing
        mAdoObj_Cash = Nothing
    End Sub

    Private Sub get_DsDb(ByRef ds As String, ByRef db As String, Optional ByVal isSaveToPropRes As Boolean = True)
        ' The ini is read when PropRes has no database name yet or the caller asks not to save;
        ' otherwise PropRes supplies the names.
        If PropRes.SQL_DbName = "" Or Not isSaveToPropRes Then
            ' A program without TelmeVik's start (the web helper) reads the ini beside it on first use.
            If IniFc Is Nothing Then s_initIniFile() : IniFc = New cIniFile(mEXEと同じフォルダIniファイル名)
            ds = IniFc.GetString("MSEE", "ds")
            ' An empty ds falls back to the machine name, so an empty ds with instance X on
            ' machine PC1 gives "PC1\X".
            If ds = "" Then
                ds = My.Computer.Name
            End If
            ' Only the bare server name is saved; later calls rebuild "server\instance" from
            ' PropRes.
            If isSaveToPropRes Then
                PropRes.SQL_ServerName = ds
                PropRes.SQL_Instance = IniFc.GetString("MSEE", "instance")
                PropRes.SQL_DbName = IniFc.GetString("MSEE", "db")
            End If
            ds = ds & "\" & IniFc.GetString("MSEE", "instance")
            db = IniFc.GetString("MSEE", "db")
        Else
            ds = PropRes.SQL_ServerName & "\" & PropRes.SQL_Instance
            db = PropRes.SQL_DbName
        End If
    End Sub

#Region "初期化"
    ''' <summary>
    ''' Order matters: the ini must exist and pass verification before anything reads IniFc, the
    ''' date and calendar checks run before any helper is initialized, and command-line flags are
    ''' applied after the edition default.
    ''' </summary>
    Public Sub _Init()
        write新リモート接続先URLファイル()

        ' In debug runs a missing ini is generated before verification, so verification then finds
        ' the MSEE keys.
        If _IsDebug() Then
            If fファイル関係.Isファイルが存在(aシステム関係.実行時のEXEパスを追加した完全パスを作成("FirstCare.ini")) = False Then
                s_createFile_FirstCareIni()
            End If
        End If

        ' Startup is refused when today is earlier than the date d日付関係.翌月または前月 derives from a
        ' fixed date with offset -1.
        Dim SakusyuStartDay As Date = d日付関係.翌月または前月(#4/1/2012#, -1)
        If SakusyuStartDay > d日付関係.当日() Then
            Isスプラッシュスクリーン消去 = True
            ''' msgBoxがスプラッシュスクリーンより先に表示されるので、スプラッシュスクリーンを消す。
            For i As Integer = 1 To 10
                _Sleep(100)
                _DoEvents()
            Next

            MsgBox("システム日付が不正です - 制度開始日以前(" & d日付関係.和暦YMD(d日付関係.当日(), False) & ")")
            aシステム関係.強制終了()
            Exit Sub
        End If

        ' Creates IniFc; it ends the program if the ini cannot be repaired.
        s_verifyFile_FirstCareIni()

        IniMsg = New cIniFile(aシステム関係.実行時のEXEパスを追加した完全パスを作成("Message.Ini"))
        IniColor = New cIniFile(aシステム関係.実行時のEXEパスを追加した完全パスを作成("Color.Ini"))

        If Not PropIni.IsDebug_システム日付形式チェックなし Then
            ' システム日付の「日付書式」が「西暦」でないと、動作しない - 既存データが破損してしまう。
            If Not (TypeOf My.Application.Culture.Calendar Is System.Globalization.GregorianCalendar) Then
                Isスプラッシュスクリーン消去 = True
                Dim is和暦 As Boolean = (TypeOf My.Application.Culture.Calendar Is System.Globalization.JapaneseCalendar)
                MsgBox("システムの日付形式が「西暦」でないので、続行できません " & vbCr _
                       & " 【現在の形式（" & IIf(is和暦, "和暦", "不明") & "）】" _
                       & vbCr & vbCr & "　※ コントロールパネルでカレンダーを確認してください")
                aシステム関係.強制終了()
            Else
                ' Even with a Gregorian calendar, a current-date string containing "(" is rejected
                ' and the program ends.
                Dim sNowFormat As String = Now.ToString
                If 0 < InStr(sNowFormat, "(") Then
                    MsgBox("システムの日付形式が、「西暦のYYYY年MM月DD日」となっていません。" _
                            & vbCr & "コントロールパネルの「日付と時刻」で変更してください")
                    aシステム関係.強制終了()
                End If
            End If
        End If

        PropLog.CleanupLogText()

        d日付関係.Init()
        gグラフィック関係.Init()
        gグラフィック関係_印刷専用.Init()

        ' Copies every argument; one starting "-u" with text after it stores that text in
        ' User_Updaterからの自動起動, which makes _Is二重起動 retry.
        Dim コマンドラインIndex As Integer = -1
        ReDim コマンドライン(My.Application.CommandLineArgs.Count - 1)
        For Each cLine As String In My.Application.CommandLineArgs
            コマンドラインIndex += 1
            コマンドライン(コマンドラインIndex) = cLine
            If "-u" = Mid(cLine, 1, 2) Then
                If "" <> Mid(cLine, 3) Then
                    User_Updaterからの自動起動 = Mid(cLine, 3)
                End If
            End If
        Next

        ' Default edition first; the flags below then apply in argument order, so among "-0", "-1"
        ' and "-9" the last one given wins.
        Is居宅支援モード = True
        For Each sParam As String In コマンドライン
            ' "-mig" is matched case-insensitively; it writes the files and forcibly ends without
            ' further startup.
            If "-mig" = sParam.ToLower Then
                Isスプラッシュスクリーン消去 = True

                writeSQL_Ini_Text()
                MsgBox("ファイルの書き出しを終了しました")
                aシステム関係.強制終了()
            End If
            If "-0" = sParam Then
                Is居宅支援モード = True
            End If
            If "-1" = sParam Then
                Isサービス提供モード = True
            End If
            If "-4" = sParam Then
                Is生活介護版 = True
            End If
            If "-5" = sParam Then
                Is特養版 = True
            End If
            If "-6" = sParam Then
                Is老健版 = True
            End If
            If "-9" = sParam Then
                Is高齢者住宅版_認証済み = True
                Is居住モード = True
            End If
        Next

        Dim 義務化方針開始日 As System.DateTime = #4/1/2012#

        ' A debug setting moves the earliest selectable month to an earlier fixed date.
        If PropIni.IsDebug_平成24年1月から表示 Then
            義務化方針開始日 = #1/1/2011#
        End If
        ' The list month is the first day of the current month, raised to 義務化方針開始日 whenever it
        ' falls before it.
        m利用者リスト.RiyosyaListOptionNengetu = d日付関係.月初(d日付関係.当日)
        If m利用者リスト.RiyosyaListOptionNengetu < 義務化方針開始日 Then
            m利用者リスト.RiyosyaListOptionNengetu = 義務化方針開始日
        End If

        mFirstCare_共通情報.Selected基準年月 = d日付関係.西暦YM_Int(m利用者リスト.RiyosyaListOptionNengetu)


        Dim ex As Exception
        ' A failure reading network details is only printed to debug output; startup continues.
        Try
            If nネットワーク関係.Isネットワークに接続済み Then
                nネットワーク関係.GetNetworkInfo()
            End If
        Catch ex
            Debug.Print("ネットワーク情報取得エラー IPアドレスとMACアドレスが取得できない")
        End Try

        Ver4対応_サービスコード.m国保連マスタ_V4 = New 国保連サービスコード()

        fcDll郵便番号辞書 = New fcZC.fc郵便番号辞書()

        mCashManager.EmptyCashRiyosya = New cCashRiyosya()
        mCashManager.EmptyCashJigyosyo = New cCashJigyosyo()

        ' Discards every pooled SQL connection opened so far; later opens get new physical
        ' connections.
        SqlConnection.ClearAllPools()

    End Sub

    ''' <summary>
    ''' Output of "-mig": the expanded create-table script goes into the Data folder and the bundled
    ''' Message.ini beside the EXE, both overwriting existing files; a failure names the path being
    ''' written.
    ''' </summary>
    Private Sub writeSQL_Ini_Text()
        Dim sPath As String = aシステム関係.実行時のEXEパス() & "\Data"

        Try
            If Not fファイル関係.Isフォルダが存在(sPath) Then
                fファイル関係.フォルダを作成(sPath)
            End If
            sPath = sPath & "\CreateTable.SQL.V3"
            My.Computer.FileSystem.WriteAllText(sPath, sqlTextからメモリに展開(My.Resources.CreateTable_SQL_V5_居宅版), False)

            sPath = aシステム関係.実行時のEXEパス() & "\Message.ini"
            My.Computer.FileSystem.WriteAllText(sPath, My.Resources.Message_Ini, False)
        Catch ex As Exception
            MsgBox("ファイルの書き出しに失敗しました。- " & sPath)
        End Try

    End Sub

    ''' <summary>
    ''' Expands the SQL resource: the column lines of each CREATE TABLE block are remembered by
    ''' table name, and a line containing 以降同様 is replaced by the remembered columns of the table it
    ''' names.
    ''' </summary>
    Private Function sqlTextからメモリに展開(ByVal iリソースSQL_Text As String) As String
        Dim RowAry() As String = Split(iリソースSQL_Text, vbCrLf)

        Dim NewSQL_Text As String = ""
        Dim SqlAry As New Dictionary(Of String, List(Of String))

        Dim CreateTableName As String = ""
        Dim templist1 As New List(Of String)
        For Each sRow As String In RowAry
            If 0 < InStr(UCase(sRow), "CREATE TABLE") Then
                ' The name is the text between the last "[" and the last "]" on the line: "CREATE
                ' TABLE [dbo].[T1] (" gives "T1".
                Dim i As Integer = InStrRev(sRow, "[") + 1
                Dim e As Integer = InStrRev(sRow, "]") - 1
                CreateTableName = Mid(sRow, i + 0, e - i + 0 + 1)
                templist1 = New List(Of String)
            ElseIf Mid(UCase(sRow), 1, 14) = ") ON [PRIMARY]" Then
                ' Only the first block for a name is stored; a later block with the same name is
                ' ignored.
                If "" <> CreateTableName Then
                    Dim templist2 As List(Of String) = Nothing
                    SqlAry.TryGetValue(CreateTableName, templist2)
                    If templist2 Is Nothing Then
                        SqlAry.Add(CreateTableName, templist1)
                    Else
                        CreateTableName = CreateTableName
                    End If
                End If
            Else
                ' The table name is the text after the line's last space; the marker line itself
                ' is not emitted, and an unknown name emits nothing.
                If 0 < InStr(UCase(sRow), "以降同様") Then
                    Dim DummyTableName As String = Mid(sRow, InStrRev(sRow, " ") + 1)
                    Dim templist2 As List(Of String) = Nothing
                    SqlAry.TryGetValue(DummyTableName, templist2)
                    If templist2 IsNot Nothing Then
                        For Each sColumRow As String In templist2
                            NewSQL_Text &= sColumRow & vbCrLf
                        Next
                    End If
                    Continue For
                End If
                ' GO and blank lines are still emitted but never stored as columns; the CREATE and
                ' closing lines are not stored either.
                If "GO" = Mid(UCase(sRow), 1, 2) Then
                    '' Through GO
                ElseIf 0 = sRow.Length Then
                    '' Through 空行
                ElseIf "" <> CreateTableName Then
                    templist1.Add(sRow)
                End If
            End If
            NewSQL_Text &= sRow & vbCrLf
        Next

        Return NewSQL_Text
    End Function

    Public Sub _DoEvents()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Public Sub _Sleep(ByVal miliSeconds As Integer)
        System.Threading.Thread.Sleep(miliSeconds)
    End Sub

    Public Function _Isデザインモード() As Boolean
        ' True only when the current app domain's friendly name is exactly "DefaultDomain".
        If System.AppDomain.CurrentDomain.FriendlyName = "DefaultDomain" Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function _IsDebug() As Boolean
        ' Debug means a debugger is attached or PropIni.Is開発モード is set.
        If System.Diagnostics.Debugger.IsAttached OrElse PropIni.Is開発モード Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Sub _Assert(ByVal i条件 As Boolean, ByVal iメッセージ As String)
        ' Outside debug, asserts do nothing at all.
        If _IsDebug() Then
        Else
            Exit Sub
        End If

        System.Diagnostics.Debug.Assert(i条件, iメッセージ)

        If Not i条件 Then
            If _IsDebug() Then
            Else
            End If
        End If
    End Sub

    Public Sub _Exception(ByVal iMsg As String)
        ' Logs the message with a timestamp, shows it with the call stack, breaks into the
        ' debugger in debug runs, then End stops the process so no caller code runs afterwards.
        Dim D日付 As String = d日付関係.西暦YMDHMS(d日付関係.当日())
        PropLog.WriteTextLog(D日付 & " " & iMsg)
        MsgBox(iMsg & vbCr & vbCr & _StackTrace(), , "FCで予期しないエラーが発生")
        If _IsDebug() Then
            System.Diagnostics.Debugger.Break()
        End If
        End
    End Sub

    Public Function _StackTrace() As String
        Dim ret As String = ""

        ' Skipping two frames leaves out _StackTrace and its caller; at most ten frames are
        ' listed.
        Dim st As New Diagnostics.StackTrace(2)

        ' 直前に呼び出したメソッドの情報を取得
        For n As Integer = 0 To Math.Min(9, st.FrameCount - 1)
            Dim sf As System.Diagnostics.StackFrame = st.GetFrame(n)
            Dim mi As System.Reflection.MemberInfo = sf.GetMethod()
            If 0 < InStr(mi.DeclaringType.FullName, "FirstCareV3") Then
                ' Drops the matched namespace name and the dot after it: the name is eleven
                ' characters, so +12 starts on the character after the dot.
                ret &= Mid(mi.DeclaringType.FullName, InStr(mi.DeclaringType.FullName, "FirstCareV3") + 12)
            Else
                ret &= mi.DeclaringType.FullName
            End If
            ret &= "." & mi.Name & "("
            ret &= String.Format("{0}:{1}行目 {2})", sf.GetFileName(), sf.GetFileLineNumber(), sf.GetFileColumnNumber())
            ret &= vbCrLf
        Next

        Return ret
    End Function

#End Region

    ''' <summary>
    ''' The first argument containing "-dispatch" (any case) selects the 利用者情報 TOP tab and returns
    ''' True; with none, the ByRef outputs are left unchanged.
    ''' </summary>
    Public Function _Is直接ページ指定(ByRef oMajorNo As en.タブボタン_番号, ByRef oMinorNo As en.タブシート_番号) As Boolean
        Dim node As String = "-Dispatch"
        For Each CMD As String In コマンドライン
            If 0 < InStr(LCase(CMD), LCase(node)) Then
                oMajorNo = en.タブボタン_番号.利用者情報
                oMinorNo = en.タブシート_番号.利用者情報_TOP
                Dim id1 As Integer = 0
                Dim id2 As Integer = 0
                If 0 = InStr(CMD, ".") Then
                    id1 = ToInt(Mid(CMD, Len(node) + 1))
                End If
                Return True
            End If
        Next
        Return False
    End Function

#Region "多重起動"
    Public _メール着信モード As en.メール着信モード = en.メール着信モード.メールなし


    Public Function _Is二重起動(Optional ByVal isNoMessage As Boolean = False) As Boolean
        If PropIni.IsDebug多重起動許可 = True Then
            Return False
        End If

        Dim createNew_mutex_InitialOwner_mutexName As Boolean = False
        ' This process's own earlier handle is closed first so it cannot make the name look
        ' already taken.
        If Not _mutex Is Nothing Then _mutex.Close()
        ' The mutex is not owned; createdNew False means another handle with the EXE name is open
        ' elsewhere, and keeping the handle in _mutex lets later launches see this one.
        _mutex = New System.Threading.Mutex(False, aシステム関係.実行時のEXE名(), createNew_mutex_InitialOwner_mutexName)
        If Not createNew_mutex_InitialOwner_mutexName Then
            If Not isNoMessage Then
                Isスプラッシュスクリーン消去 = True
                ''' msgBoxがスプラッシュスクリーンより先に表示されるので、スプラッシュスクリーンを消す。
                For i As Integer = 1 To 10
                    _Sleep(100)
                    _DoEvents()
                Next
                ' When started by the updater, up to three more checks one second apart give the
                ' previous copy time to exit.
                If "" <> User_Updaterからの自動起動 Then
                    For i As Integer = 1 To 3
                        _mutex.Close()
                        _mutex = New System.Threading.Mutex(False, aシステム関係.実行時のEXE名(), createNew_mutex_InitialOwner_mutexName)
                        If createNew_mutex_InitialOwner_mutexName Then
                            Return False
                        End If
                        _Sleep(1000)
                        _DoEvents()
                    Next
                End If
                ' After the warning is dismissed one last check runs; if the other copy has gone,
                ' startup continues and the flag is cleared.
                Is二重起動を検知 = True
                System.Windows.Forms.MessageBox.Show("FirstCare：多重起動はできません。", "多重起動不可 TelmeVik")
                _mutex.Close()
                _mutex = New System.Threading.Mutex(False, aシステム関係.実行時のEXE名(), createNew_mutex_InitialOwner_mutexName)
                If createNew_mutex_InitialOwner_mutexName Then
                    Is二重起動を検知 = False
                    MsgBox("多重起動が解消したので、続行します。")
                    Return False
                End If
            End If
            ' With isNoMessage True, a taken name returns True at once, without retries.
            Return True
        End If
        Return False
    End Function

    Public Is二重起動を検知 As Boolean = False

#End Region

#Region "カシマネージャー"
    Public __Isログインダイアログ表示済み As Boolean = False
#End Region

#Region "かな"
    ''' <summary>
    ''' Index 0 is a blank placeholder; entries 1 to 10 are the kana rows, including voiced forms.
    ''' </summary>
    Private mYomiList As String() =
                                            New String() {"", _
                                            "あいうえお", "かきくけこがぎぐげご", "さしすせそざじずぜぞ", "たちつてとだぢづでど", "なにぬねの", _
                                            "はひふへほばびぶべぼぱぴぷぺぽ", "まみむめも", "やゆよ", "らりるれろ", "わをん"}

    ''' <summary>
    ''' The first character is converted to full-width hiragana and located by row: "カ" gives 2;
    ''' empty input or a character in no row gives mYomiList.Length, 11.
    ''' </summary>
    Public ReadOnly Property _よみインデックス(ByVal iカナ文字 As String) As Integer
        Get
            For i As Integer = 1 To mYomiList.Length - 1
                If "" <> iカナ文字 AndAlso InStr(mYomiList(i), s文字関係.To全角ひらがな(Mid(iカナ文字, 1, 1))) > 0 Then
                    Return i
                End If
            Next
            Return mYomiList.Length
        End Get
    End Property
#End Region

    Private _mutex As System.Threading.Mutex
    Private _mutex_復旧 As System.Threading.Mutex
    Public Sub _Do復旧処理()
        ' Restore mode needs "R" as the first argument followed by backup file, backup password,
        ' server, instance, database and install folder, seven arguments in all.
        If 1 >= My.Application.CommandLineArgs.Count Then
            Exit Sub
        End If

        If "R" <> My.Application.CommandLineArgs(0) Then
            Exit Sub
        End If

        Isスプラッシュスクリーン消去 = True

        Dim sBackupFileName As String

        ' If a normal copy still holds the mutex, waits about six seconds (six one-second sleeps)
        ' and then proceeds anyway.
        If _Is二重起動_復旧(True) Then
            For i As Integer = 0 To 5
                _DoEvents()
                _Sleep(1000)
            Next
        End If

        Dim cl_Cnt As Integer = 1
        sBackupFileName = My.Application.CommandLineArgs(cl_Cnt)
        cl_Cnt += 1

        ' Each missing argument shows the count received and forcibly ends the program.
        If cl_Cnt >= My.Application.CommandLineArgs.Count Then
            MsgBox("復旧処理：引数が不正です - 個数が足りない" & vbCr _
                    & My.Application.CommandLineArgs.Count & "個")
            aシステム関係.強制終了()
        End If
        Dim 復旧開始_バックアップPassword As String = My.Application.CommandLineArgs(cl_Cnt)

        cl_Cnt += 1

        If cl_Cnt >= My.Application.CommandLineArgs.Count Then
            MsgBox("復旧処理：引数が不正です - 個数が足りない" & vbCr _
                    & My.Application.CommandLineArgs.Count & "個")
            aシステム関係.強制終了()
        End If
        Dim 復旧開始_ServerName As String = My.Application.CommandLineArgs(cl_Cnt)

        cl_Cnt += 1

        If cl_Cnt >= My.Application.CommandLineArgs.Count Then
            MsgBox("復旧処理：引数が不正です - 個数が足りない" & vbCr _
                    & My.Application.CommandLineArgs.Count & "個")
            aシステム関係.強制終了()
        End If
        Dim 復旧開始_InstanceName As String = My.Application.CommandLineArgs(cl_Cnt)

        cl_Cnt += 1

        If cl_Cnt >= My.Application.CommandLineArgs.Count Then
            MsgBox("復旧処理：引数が不正です - 個数が足りない" & vbCr _
                    & My.Application.CommandLineArgs.Count & "個")
            aシステム関係.強制終了()
        End If
        Dim 復旧開始_DatabaseName As String = My.Application.CommandLineArgs(cl_Cnt)

        cl_Cnt += 1

        If cl_Cnt >= My.Application.CommandLineArgs.Count Then
            MsgBox("復旧処理：引数が不正です - 個数が足りない" & vbCr _
                    & My.Application.CommandLineArgs.Count & "個")
            aシステム関係.強制終了()
        End If
        Dim 復旧開始_MSEEインストールフォルダ As String = My.Application.CommandLineArgs(cl_Cnt)

        ' The arguments are handed to mBackup before the restore dialog runs modally over the
        ' client form.
        mBackup.mBackupRestoreFullPath = sBackupFileName

        mBackup.復旧用_BackupPassword = 復旧開始_バックアップPassword
        mBackup.復旧用_ServerName = 復旧開始_ServerName
        mBackup.復旧用_InstanceName = 復旧開始_InstanceName
        mBackup.復旧用_DatabaseName = 復旧開始_DatabaseName
        mBackup.復旧用_MSEEインストールフォルダ = 復旧開始_MSEEインストールフォルダ

        dダイアログ_バックアップと復旧.Is新方式の復旧 = True

        Dim バックアップ_復旧Activity As New cダイアログ_バックアップと復旧(cダイアログ_バックアップと復旧.enバックアップ_コマンド.復旧)
        バックアップ_復旧Activity.Getフォーム_クライアント().ShowDialog(Run.クライアントForm)
        ' The completion message appears only when the dialog recorded no error.
        If Not cダイアログ_バックアップと復旧.Isエラーあり_バックアップまたは復旧 Then
            MsgBox("復旧が完了しました")
        End If
    End Sub

    Public Function _Is二重起動_復旧(Optional ByVal isNoMessage As Boolean = False) As Boolean
        Dim createdNew_復旧 As Boolean = False
        _mutex_復旧 = New System.Threading.Mutex(False, aシステム関係.実行時のEXE名(), createdNew_復旧)
        ' WaitOne(0) tries to take ownership without waiting; True means the mutex already existed
        ' or could not be taken at once.
        If Not createdNew_復旧 OrElse Not _mutex_復旧.WaitOne(0, False) Then
            If Not isNoMessage Then
                System.Windows.Forms.MessageBox.Show("FirstCare：終了していません。", "確認")
            End If
            Return True
        End If
        Return False
    End Function

    Private Sub write新リモート接続先URLファイル()
        ' The shortcut file beside the EXE is rewritten on every start from these fixed lines
        ' joined by CRLF; a write failure is shown and startup continues.
        Dim ファイルパス As String = aシステム関係.実行時のEXEパス() & "\新リモート接続.URL"

        Try
            Dim URLレコード As String = ""

            Dim 新リモート接続先URL() As String
            新リモート接続先URL = New String() {"[DEFAULT]", "BASEURL=http://www.remote-help.example/support/toremote.html", _
                                                "[InternetShortcut]", "URL=http://www.remote-help.example/support/toremote.html", _
                                                "Modified=20D70EFE689EC501CF", "IconFile=http://rsup.net/favicon.ico", _
                                                "IconIndex = 1"}
            For Each sLine As String In 新リモート接続先URL
                If "" <> URLレコード Then
                    URLレコード &= vbCrLf
                End If
                URLレコード &= sLine
            Next
            My.Computer.FileSystem.WriteAllText(ファイルパス, URLレコード, False)
        Catch ex As Exception
            MsgBox("ファイル書き込みに失敗しました。 - " & ex.Message & vbCr & "[" & ファイルパス & "]")
        End Try
    End Sub

    Private Sub s_createFile_FirstCareIni()
        ' Relative name; the write below resolves it against the EXE folder.
        Dim ファイルパス As String = "FirstCare.ini"

        MsgBox(ファイルパス & " ファイルが存在しないため、自動で作成します。")
        Dim sBuff As String = "[MSEE]" & vbCrLf
        sBuff &= "ds=" & vbCrLf
        sBuff &= "instance=FirstCareV3" & vbCrLf

        Dim s As String = UCase(aシステム関係.実行時のEXE名())
        ' An EXE name ending in "S" drops that letter and gets 生活介護版 appended: "ABCS" gives db
        ' "ABC_生活介護版".
        If "S" = Mid(s, Len(s)) Then
            s = Mid(s, 1, Len(s) - 1)
            s &= "_生活介護版"
        End If

        sBuff &= "db=" & s & vbCrLf
        sBuff &= vbCrLf & "db1=" & s & vbCrLf
        sBuff &= "[Debug]" & vbCrLf
        sBuff &= "多重起動許可=1" & vbCrLf
        sBuff &= "請求データ保存_ソート=1" & vbCrLf

        ' Encoding.Default writes in the system's ANSI code page rather than UTF-8.
        My.Computer.FileSystem.WriteAllText(aシステム関係.実行時のEXEパスを追加した完全パスを作成(ファイルパス), sBuff, False, System.Text.Encoding.Default)
    End Sub

    ''' <summary>Pen widths of printed rules (c印刷_Cell.FrameBold): 下 is the rule drawn under a row.</summary>
    Public Class 印刷
        Public Enum 枠太種類
            下 = 2
        End Enum
    End Class

End Module
