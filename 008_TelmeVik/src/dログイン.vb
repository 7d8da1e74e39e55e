' Runs the login dialog, in which the user picks a SQL Server, a database and a staff user, and
' the dialog closes with OK only after the server has answered. Load fills the user combo with the
' saved user or the built-in admin entry, and fills the database combo from the ini history. The
' user-list button and OK both call isNetwork接続OK first. The user list is built from the staff
' master table and ordered by the nested comparer. isNetwork接続OK, the server combo and Load share
' the global server name in PropIni. The isIgonerPing field keeps a choice to skip the ping for
' the rest of the dialog's life.
Imports System.Data.Sql

Public Class dログイン
    ''' <summary>
    ''' Orders login entries with admins first, then by surname reading, then by given-name reading,
    ''' using the VB string comparison operators.
    ''' </summary>
    Private Class cSortデータ_ログイン
        Implements IComparer(Of cデータ_ログイン)

        Public Function Compare(ByVal x As cデータ_ログイン, ByVal y As cデータ_ログイン) As Integer Implements System.Collections.Generic.IComparer(Of cデータ_ログイン).Compare
            '-----------------------------------------
            'Adminを先頭にする
            '-----------------------------------------
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            ElseIf x.Is権限_Admin AndAlso Not y.Is権限_Admin Then
                Return -1
            ElseIf Not x.Is権限_Admin AndAlso y.Is権限_Admin Then
                Return 1

            ElseIf x.SeiFurigana < y.SeiFurigana Then
                Return -1
            ElseIf x.SeiFurigana > y.SeiFurigana Then
                Return 1

            ElseIf x.MeiFurigana < y.MeiFurigana Then
                Return -1
            ElseIf x.MeiFurigana > y.MeiFurigana Then
                Return 1

            Else
                Return 0
            End If
        End Function
    End Class

    ''' <summary>
    ''' Runs the login steps in order: user check, recording the database, optional Shift
    ''' maintenance, full-width password check, network check, connection probe, then the
    ''' cancellation check. Only when all of these pass does the form close with OK.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Nothing is written to the ini before a user is selected.
        If cmbユーザ名.SelectedIndex < 0 Then        'まだ表示してない場合は0も返る
            MsgBox("ユーザーを選択してください")
            Exit Sub
        End If

        '=======================================
        '選択されたDBを記録しておく
        '   cmbDB を選択された場合
        '=======================================
        If "" <> (cmbデータベース名.Text) Then
            Dim strDBname As String = (cmbデータベース名.Text)
            fc.IniFc.PutString("MSEE", "db", strDBname)
            PropRes.SQL_DbName = ""     '強制的にSQL_DbNameに読み込ませる

            'fcReports の出力テストをどのDBで試されたかを判断する
            If cmbデータベース名.Enabled Then
                ' The first matching marker wins. Flags are only ever set to True here, never
                ' cleared.
                If 0 < InStr(strDBname, "生活介護") Then
                    fc.Is生活介護版 = True
                ElseIf 0 < InStr(strDBname, "生活_") Then
                    fc.Is生活介護版 = True
                ElseIf 0 < InStr(strDBname, "老健") Then
                    fc.Is老健版 = True
                ElseIf 0 < InStr(strDBname, "特養") OrElse 0 < InStr(strDBname, "小特") Then
                    fc.Is特養版 = True
                End If

                ' Scans history slots db1 to db50. no keeps the first empty slot, and a
                ' case-insensitive match resets it to 0 and stops the scan, so a name is never
                ' stored twice. Example: db1="A", db2 empty and the name "B" give no=2, so "B"
                ' goes into db2. With all 50 slots filled and no match, nothing is stored.
                Dim no As Integer = 0
                For i As Integer = 1 To 50
                    Dim strMem As String = fc.IniFc.GetString("MSEE", "db" & i)
                    If "" = strMem AndAlso 0 = no Then
                        no = i
                    End If
                    If UCase(strMem) = UCase(strDBname) Then
                        no = 0  '既に存在する
                        Exit For
                    End If
                Next
                If 0 < no Then
                    fc.IniFc.PutString("MSEE", "db" & no, strDBname)
                End If
            End If
        End If

        ' With Shift held, forced column maintenance runs before login, unless the password is
        ' either the clear-login-count password or the fixed maintenance string. The force flag is
        ' set only for the duration of the call.
        If My.Computer.Keyboard.ShiftKeyDown Then
            If RunTOP画面.Getログインユーザー数クリア_パスワード() = PasswordTextBox.Text Then
                '試みたパスワードがログインユーザー数クリアのパスワードだった
            ElseIf "!""""###" <> PasswordTextBox.Text Then
                MsgBox("ログイン後、DBのメンテナンスを行います")
                mMaintenance.Is強制DBカラム更新チェック = True
                mMaintenance.DoMaintenance(Nothing, Nothing)
                mMaintenance.Is強制DBカラム更新チェック = False
            End If
        End If

        '全角文字を含むパスワードの確認
        If fc.s文字関係.LenB(PasswordTextBox.Text) <> Len(PasswordTextBox.Text) Then
            If MsgBox("パスワードに全角文字が含まれてます。" & vbCr & _
                      "続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        '===============================================
        'Networkに接続できるかのテスト 後ここでやる
        '===============================================
        Dim IsOK As Boolean = False

        '----------------------------------------
        '待機カーソル
        '----------------------------------------
        Using New cWaitカーソル(Me, True)
            ' isNetwork接続OK shows its own message before returning False, so this method just
            ' leaves.
            If Not isNetwork接続OK() Then
                Exit Sub
            End If
            Try
                ' The connection object is renewed, and "Select @@Version" serves as a probe. Any
                ' failure throws into the catch below, so IsOK stays False.
                fc._AdoObj_ReNew(False)
                Dim ado As cAdo = fc.AdoObj_Seq

                With ado
                    .GetRs("Select @@Version")        '例） Microsoft SQL Server 2005 - 9.00.2050.00 (Intel X86)

                    ' When remembering is off, the saved user name and display name are cleared as
                    ' well as the option.
                    If chkログイン名を記憶.Checked Then
                        PropIni.IniLoginUserOption = "ON"
                    Else
                        PropIni.IniLoginUserOption = ""
                        PropIni.IniLoginUserName = ""
                        PropIni.IniLoginUserSimei = ""
                    End If
                End With

                ' The SQL login is flagged as successful even when the cancellation check that
                ' follows blocks the login.
                PropRes.IsSQL_Server_ログイン成功 = True
                '解約チェック。解約されていなければ、ログイン
                If Not Isファーストケア解約済み() Then
                    IsOK = True
                End If
            Catch ex As Exception
                ' The 'sa' login name is removed from the server's error text before it is shown.
                MsgBox("サーバー(" & PropIni.MSEE_ServerName & ")に接続できませんでした" & vbCr & Replace(ex.Message, "'sa'", ""))
            End Try
        End Using

        ' Only a successful path sets OK. FormClosing then lets the form close without asking.
        If IsOK Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Works in three phases: it normalizes the server name, then checks the LAN and ping for a
    ''' remote server or the services for a local one, then confirms that the configured database
    ''' exists, offering to create it. It returns True only when the database is found without an
    ''' error.
    ''' </summary>
    Private Function isNetwork接続OK() As Boolean
        Dim IsOK As Boolean = False

        Dim Is確認済み As Boolean = False
        Try
            '-------------------------------------------------
            'サーバー が表示されるまでに時間が掛かりがち
            '入力されているサーバーで表示されるかの 確認をする
            '-------------------------------------------------
            PropIni.MSEE_ServerName = cmbサーバー名.Text
            ' An empty server name defaults to this computer's name. The result is uppercased and
            ' stored globally, so later connections use it.
            If "" = PropIni.MSEE_ServerName Then
                PropIni.MSEE_ServerName = fc.nネットワーク関係.コンピュータ名()
            End If
            PropIni.MSEE_ServerName = UCase(PropIni.MSEE_ServerName)
            If fc.s文字関係.LenB(PropIni.MSEE_ServerName) <> Len(PropIni.MSEE_ServerName) Then
                If MsgBox("サーバー名は全て半角英数字でないと接続が失敗する可能性があります。" & _
                          vbCr & "それでも、続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Return False
                End If
            End If

            ' Both names are uppercase here, so the comparison ignores case.
            If UCase(fc.nネットワーク関係.コンピュータ名()) <> PropIni.MSEE_ServerName Then
                '-----------------------------------------------
                '自身以外を接続しようとしている時の場合のみ、LAN 構築の確認をする
                '-----------------------------------------------
                If Not fc.nネットワーク関係.Isネットワークに接続済み() Then
                    MsgBox("別のコンピュータ( " & PropIni.MSEE_ServerName & " )に接続しようとしていますが、" & _
                           "ネットワークが使用できません。" & vbCr & _
                            "FirstCare Ver5 をご使用前に LAN の構築を行う必要があります。")
                    Return False
                End If
                ' The ping is skipped once the user has chosen to force a connection. Is確認済み is
                ' True only while the ping runs, so an exception from the ping gets the "not
                ' found" dialog, which lets the user force.
                If Not isIgonerPing Then
                    Is確認済み = True
                    If Not fc.nネットワーク関係.IsPing成功(PropIni.MSEE_ServerName) Then
                    End If
                    Is確認済み = False
                End If
            Else
                '-----------------------------------------------
                'サーバーが起動しているかの確認
                '-----------------------------------------------
                If Not PropIni.IsSQLServer起動確認なし Then
                    ' On the local machine, an empty install folder stops the check, unless Shift
                    ' is held.
                    Dim strFolder As String = PropDB.MSEE_インストールフォルダ
                    If "" = strFolder Then
                        MsgBox("このPCには、ファーストケアVer5のデータベースがインストールされていません。")
                        If Not My.Computer.Keyboard.ShiftKeyDown Then
                            Return False
                        End If
                    End If

                    Dim strServerINIにセットされているInstance As String
                    ' Mid up to and including the "$" gives "MSSQL$", and the ini instance name is
                    ' then appended. Example: Instance "ABC" gives the service name "MSSQL$ABC".
                    strServerINIにセットされているInstance = Mid("MSSQL$FIRSTCAREV3", 1, InStr("MSSQL$FIRSTCAREV3", "$"))
                    strServerINIにセットされているInstance &= PropIni.GetString("MSEE", "Instance", "firstCare.ini")

                    '起動
                    If Not mSQLServerサービス開始確認.IsSQL_Serverサービス中(strServerINIにセットされているInstance, True) Then
                        PropLog.SqlLogPut("SQL Serverサービス停止中", True)
                        Return False
                    End If
                    If Not mSQLServerサービス開始確認.IsSQL_Serverサービス中("SQLBrowser", True) Then
                        PropLog.SqlLogPut("SQL Server Browser サービス停止中", True)
                        Return False
                    End If

                End If
            End If
        Catch ex As Exception
            'ネットワーク切断時は ここに来る
            '接続先名が 現PCとログインネーム(PropIni.MSEE_ServerName) と同一だった場合
            If Is確認済み Then
                Dim ms As New MsgBox_FC("サーバー( " & PropIni.MSEE_ServerName & " )が見つかりませんでした。" & vbCr & " LAN内に上記のコンピュータが接続されているか確認してください。" & vbCr & vbCr & "サーバーへの接続を強行しますか？", MsgBoxStyle.YesNo, "", "ヘルプデスク", "http://www.helpdesk.example/support/146.html", "OK", True)
                If ms.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                    isIgonerPing = True
                Else
                    Return False
                End If
            Else
                Dim ms As New MsgBox_FC("サーバー( " & PropIni.MSEE_ServerName & " )に接続できません。" & vbCr & " LAN内に上記のコンピュータが接続されているか確認してください。" & vbCr & vbCr & "サーバーへの接続を強行しますか？", MsgBoxStyle.OkOnly, "", "ヘルプデスク", "http://www.helpdesk.example/support/146.html", "OK", True)
                ms.ShowDialog()
            End If
        End Try

        Dim lst As List(Of String) = Nothing
        Try
            lst = Nothing
            Dim IsFcDataBase As Boolean = False
            ' Fetches the server's database list and compares it case-insensitively with the
            ' configured name. If the name is missing and an install folder exists, the user may
            ' create the database, and the loop then lists again. Answering No leaves the loop
            ' with IsFcDataBase False. Without an install folder the method returns False at once.
            Do
                cAdo.GetDataBaseList(lst, "", "", 0)
                IsFcDataBase = False
                For Each s As String In lst
                    If LCase(PropIni.MSEE_DbName) = LCase(s) Then
                        IsFcDataBase = True
                        Exit For
                    End If
                Next
                If Not IsFcDataBase Then
                    If "" <> PropDB.MSEE_インストールフォルダ Then
                        If MsgBox("ファーストケアVer5のデータベースが作成されていません。" & vbCr & "新規にデータベース(" & PropIni.MSEE_DbName & ")を作成しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            Exit Do
                        Else
                            Using New cWaitカーソル(Run.メインフレームForm, True)
                                createNormalDataBase()
                            End Using
                        End If
                    Else
                        MsgBox("サーバー(" & PropIni.MSEE_ServerName & ") に" & " データベース<" & PropIni.MSEE_DbName & ">が作成されていません。 - 0件のデータベース")
                        Return False
                    End If
                End If
            Loop While Not IsFcDataBase
            ' The message lists up to 20 database names and then a count of the rest. Example: 25
            ' databases show 20 names followed by "...他 5 件".
            If Not IsFcDataBase Then
                Dim s As String = "サーバー(" & PropIni.MSEE_ServerName & ") に" & " データベース<" & PropIni.MSEE_DbName & ">が作成されていません。 - 未定義のデータベース"
                For ii As Integer = 0 To lst.Count - 1
                    If 20 = ii Then
                        s &= vbCr & "...他 " & (lst.Count - ii) & " 件"
                        Exit For
                    Else
                        s &= vbCr & lst(ii)
                    End If
                Next
                MsgBox(s)
                Return False
            End If
            IsOK = True
        Catch ex As Exception
            MsgBox("サーバー( " & PropIni.MSEE_ServerName & " )に接続できません。" & vbCr & " LAN内に上記のコンピュータが接続されているか確認してください。" & vbCr & vbCr & "詳細：" & ex.Message)
            Return False
        End Try
        ' The connection object is renewed again after the check, so later queries use the server
        ' name set above.
        fc._AdoObj_ReNew(False)
        Return IsOK
    End Function

    ''' <summary>
    ''' Reads ServerName and InstanceName from each row of the browsed data-source table, treating
    ''' DBNull as empty. A server goes into the combo when its instance name matches the configured
    ''' one, case-insensitively.
    ''' </summary>
    Private Sub btnサーバー名取得_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnサーバー名取得.Click
        Using New cWaitカーソル(Me, True)
            cmbサーバー名.Items.Clear()

            Dim s As New cSqlString
            Dim dataSources As DataTable = SqlBrowser.GetDataSources()
            Dim serverName As String
            Dim instanceName As String
            For Each row As DataRow In dataSources.Rows
                serverName = ""
                instanceName = ""
                For Each col As DataColumn In dataSources.Columns
                    If UCase("ServerName") = UCase(col.ColumnName) Then
                        If Not IsDBNull(row.Item(col)) Then
                            serverName = CStr(row(col))
                        End If
                    ElseIf UCase("InstanceName") = UCase(col.ColumnName) Then
                        If Not IsDBNull(row.Item(col)) Then
                            instanceName = CStr(row(col))
                        End If
                    End If

                    ' This check runs for every column, so it compares whatever values have been
                    ' read from the row so far.
                    If UCase(PropIni.MSEE_InstanceName) = UCase(instanceName) Then
                        s.Add(serverName, True, "", ",", "")
                    End If
                Next

            Next
            For Each item As String In s.List
                cmbサーバー名.Items.Add(item)
            Next

            fc._DoEvents()
            Win32API.SendMessage(CInt(cmbサーバー名.Handle), 335, -1, 0)
        End Using
    End Sub

    ''' <summary>
    ''' An empty PasswordChar shows the password in plain text. "*" masks it.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkパスワード表示.CheckedChanged
        If chkパスワード表示.Checked Then
            PasswordTextBox.PasswordChar = ""
        Else
            PasswordTextBox.PasswordChar = "*"
        End If
    End Sub

    ''' <summary>
    ''' Records the database name first, so the network check and the user query use it. In debug
    ''' the typed text is saved; otherwise the name is saved only when an item is selected.
    ''' </summary>
    Private Sub btnユーザー名取得_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnユーザー名取得.Click
        Using New cWaitカーソル(Me, True)
            If fc._IsDebug() Then
                fc.IniFc.PutString("MSEE", "db", cmbデータベース名.Text)
            Else
                If 0 <= cmbデータベース名.SelectedIndex Then
                    fc.IniFc.PutString("MSEE", "db", CStr(cmbデータベース名.SelectedItem))
                End If
            End If

            If Not isNetwork接続OK() Then
                Exit Sub
            End If
            makeComboログインユーザー名()
            fc._DoEvents()
            Win32API.SendMessage(CInt(cmbユーザ名.Handle), 335, -1, 0)
        End Using
    End Sub

    ''' <summary>
    ''' Any close that is not OK asks for confirmation. Answering No cancels the close and keeps the
    ''' dialog open.
    ''' </summary>
    Private Sub dログイン_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult = Windows.Forms.DialogResult.OK Then
        Else
            If MsgBox("終了しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                DialogResult = Windows.Forms.DialogResult.Cancel
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Set when the user chooses to force a connection past a failed ping. It stays set for every
    ''' later network check on this form.
    ''' </summary>
    Private isIgonerPing As Boolean = False
    ''' <summary>
    ''' With no saved user, or a saved "admin", the built-in admin entry is shown with its password
    ''' prefilled. Otherwise the saved display name and code are shown, with no password.
    ''' </summary>
    Private Sub dログイン_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If "" = PropIni.IniLoginUserName OrElse "admin" = PropIni.IniLoginUserName Then
            Dim item As cデータ_ログイン = createAdmin()
            cmbユーザ名.Items.Add(New cComboData(item.Sei, item.SyokuinCode))
            cmbユーザ名.SelectedIndex = 0
            PasswordTextBox.Text = item.Password
        Else
            cmbユーザ名.Items.Add(New cComboData(PropIni.IniLoginUserSimei, PropIni.IniLoginUserName))
            cmbユーザ名.SelectedIndex = 0
        End If
        ' The remember option counts as on when it is empty or "ON".
        If "" = PropIni.IniLoginUserOption OrElse "ON" = PropIni.IniLoginUserOption Then
            chkログイン名を記憶.Checked = True
        End If

        If PropIni.IsFree版はログインダイアログでリモート保守ボタンを隠す Then
            btnリモート保守.Visible = False
        End If

        cmbサーバー名.Text = PropIni.MSEE_ServerName
        lblバージョン.Text = "FirstCare Ver" & fc.aシステム関係.バージョン番号()

        Me.Text = fc.IniFc.GetString("MSEE", "db") & "にログイン..."

        ' The instance label stays blank for the default instance name compared here. Any other
        ' instance is shown in parentheses.
        lblインスタンス名.Text = CStr(IIf("FIRSTCAREV3" = UCase(PropIni.MSEE_InstanceName), "", "(" & PropIni.MSEE_InstanceName & ")"))

        makeCmbデータベース名(cmbデータベース名)

    End Sub

    ''' <summary>
    ''' The first item is the current ini "db" name, or a default built from the edition flags.
    ''' History slots 1 to 50 then add every other non-empty name. This comparison is
    ''' case-sensitive, unlike the one in OK_Click.
    ''' </summary>
    Private Sub makeCmbデータベース名(ByVal combo As ComboBox)
        Dim flg有り As Boolean
        Dim strName As String
        With cmbデータベース名
            strName = fc.IniFc.GetString("MSEE", "db")
            ' The default name follows the edition flags. Example: 老健版 gives "TelmeVik_老健版".
            If "" = strName Then
                strName = "TelmeVik"
                If fc.Is生活介護版 Then
                    strName &= "_生活介護版"
                ElseIf fc.Is老健版 Then
                    strName &= "_老健版"
                ElseIf fc.Is特養版 Then
                    strName &= "_特養版"
                End If
            End If
            .Items.Add(strName)
            flg有り = False
            For i As Integer = 1 To 50
                Dim strMem As String = fc.IniFc.GetString("MSEE", "db" & i)
                If "" <> strMem Then flg有り = True

                If "" <> strMem AndAlso strMem <> strName Then
                    .Items.Add(strMem)
                End If
            Next
            cmbデータベース名.SelectedIndex = 0
            ' With no history at all the combo is disabled, which also stops OK_Click from setting
            ' edition flags.
            If Not flg有り Then
                cmbデータベース名.Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Reads every staff row and computes four rights for each. Rows holding any right are kept,
    ''' whether or not they are valid; validity is filtered later in makeComboログインユーザー名. The
    ''' built-in admin is added when no admin row exists, and the list is then sorted.
    ''' </summary>
    Private Function makeログインユーザ_リスト() As List(Of cデータ_ログイン)
        Dim lst As New List(Of cデータ_ログイン)
        Dim isFound_Admin As Boolean = False

        Dim ado As cAdo = fc.AdoObj_Seq

        With ado
            fc._DoEvents()
            ' The visiting-care column may be absent from older tables. Reading it only when
            ' present avoids an error on such a schema.
            Dim col As String() = .GetColumnList("M_登録情報_職員")
            Dim is訪問介護ExistsColumn As Boolean = False
            For Each strColName As String In col
                If "権限_訪問介護" = strColName Then
                    is訪問介護ExistsColumn = True '2017.01.18 訪問介護追加
                    Exit For
                End If
            Next

            Dim col居住名 As String = "権限_高齢者専用住宅版"
            Dim col生活名 As String = ""
            Dim col生活Mask As Integer = 0
            ' The residential right is read from col居住名 only when col生活名 is non-empty after
            ' GetColInf.
            .GetColInf("M_登録情報_職員", 0, col居住名, col生活名, col生活Mask)

            .GetRs_SelectAll("M_登録情報_職員", "", "")
            While Not .EOF
                Dim item As New cデータ_ログイン

                item.IsYuko = .GetBoolean("有効フラグ")
                item.SyokuinCode = .GetString("職員コード")
                item.Sei = .GetString("職員名称_姓")
                item.Mei = .GetString("職員名称_名")
                item.SeiFurigana = .GetString("職員名称_姓F")
                item.MeiFurigana = .GetString("職員名称_名F")
                item.Is権限_Admin = .GetBoolean("権限_Admin")
                item.Is権限_居宅介護支援 = .GetBoolean("権限_居宅介護支援版")

                ' The service-provision right comes from its own column. Failing that, and only
                ' when the visiting-care columns exist, any one of the per-service rights grants
                ' it.
                If .GetBoolean("権限_居宅サービス提供版") Then
                    item.Is権限_サービス提供 = True
                Else
                    If is訪問介護ExistsColumn Then     'スキーマ(TBL_M_登録情報_職員)に"権限_訪問介護"がなかったら訪問介護権限で文句言われてしまうため。古いスキーマチェック(mSchema_Ver5_0299.mSchemaCreateTables_Ver5020)
                        If .GetBoolean("権限_訪問介護") OrElse _
                            .GetBoolean("権限_訪問入浴") OrElse _
                            .GetBoolean("権限_訪問看護") OrElse _
                            .GetBoolean("権限_定期巡回随時訪問介護看護") OrElse _
                            .GetBoolean("権限_訪問リハ") OrElse _
                            .GetBoolean("権限_通所介護") OrElse _
                            .GetBoolean("権限_通所リハ") OrElse _
                            .GetBoolean("権限_福祉用具") OrElse _
                            .GetBoolean("権限_療養指導") OrElse _
                            .GetBoolean("権限_夜間訪問") OrElse _
                            .GetBoolean("権限_認知通所") OrElse _
                            .GetBoolean("権限_小規模多") OrElse _
                            .GetBoolean("権限_複合型サービス") Then
                            item.Is権限_サービス提供 = True
                        End If
                    End If
                End If
                If "" <> col生活名 Then
                    item.Is権限_居住 = .GetBoolean(col居住名)
                End If

                If item.Is権限_Admin OrElse _
                    item.Is権限_居宅介護支援 OrElse _
                    item.Is権限_サービス提供 OrElse _
                    item.Is権限_居住 Then
                    lst.Add(item)
                    If item.Is権限_Admin Then
                        isFound_Admin = True
                    End If
                End If
                .MoveNext()
                fc._DoEvents()
            End While
        End With
        ' The inserted admin is moved to its sorted place by the comparer. Admins go first either
        ' way.
        If 0 = lst.Count OrElse Not isFound_Admin Then
            lst.Insert(0, createAdmin)
        End If

        lst.Sort(New cSortデータ_ログイン)

        Return lst
    End Function

    ''' <summary>
    ''' Code, surname and password are all "admin". Load and the debug auto-fill both rely on this
    ''' code.
    ''' </summary>
    Private Function createAdmin() As cデータ_ログイン
        Dim item As New cデータ_ログイン
        With item
            .Is権限_Admin = True
            .IsYuko = True
            .SyokuinCode = "admin"
            .Sei = .SyokuinCode
            .Password = .SyokuinCode
        End With
        Return item
    End Function

    ''' <summary>
    ''' Changes are ignored while the combo is hidden, so filling it during setup does not overwrite
    ''' the global server name.
    ''' </summary>
    Private Sub cmbサーバー名_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbサーバー名.SelectedIndexChanged
        If Not cmbサーバー名.Visible Then
            Exit Sub
        End If

        PropIni.MSEE_ServerName = cmbサーバー名.Text
    End Sub

    ''' <summary>
    ''' Only valid users holding at least one right are listed. Each is shown as "Sei Mei" and keyed
    ''' by the staff code, which cmbユーザ名_SelectedIndexChanged reads back.
    ''' </summary>
    Private Sub makeComboログインユーザー名()
        ' Any error is shown in a message; the user list stays as far as it was filled.
        Try
            With cmbユーザ名
                With .Items
                    .Clear()
                    Dim lst As List(Of cデータ_ログイン) = makeログインユーザ_リスト()
                    For Each item As cデータ_ログイン In lst
                        With item
                            If .IsYuko Then
                                If .Is権限_Admin OrElse _
                                    .Is権限_居宅介護支援 OrElse _
                                    .Is権限_サービス提供 OrElse _
                                    .Is権限_居住 Then
                                    cmbユーザ名.Items.Add(New cComboData(.Sei & " " & .Mei, .SyokuinCode))

                                End If
                            End If
                        End With
                    Next

                End With
            End With
        Catch ex As Exception
            MsgBox("ユーザー名の取得に失敗しました。" & vbCr & "詳細：" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Changing the user clears the password. In debug, choosing admin fills in its code as the
    ''' password.
    ''' </summary>
    Private Sub cmbユーザ名_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbユーザ名.SelectedIndexChanged
        If Not cmbユーザ名.Visible Then
            Exit Sub
        End If

        PasswordTextBox.Text = ""
        If fc._IsDebug() Then
            Dim strSyokuinCode As String = LCase(CType(cmbユーザ名.SelectedItem, cComboData).内部キー)
            If "admin" = strSyokuinCode Then
                PasswordTextBox.Text = strSyokuinCode
            End If
        End If
        PasswordTextBox.Focus()
    End Sub

    ''' <summary>
    ''' Creates the database and then its tables. The success message appears only when both steps
    ''' return True.
    ''' </summary>
    Private Sub createNormalDataBase()
        If mAdo.MSEE_CreateDataBase(PropIni.MSEE_DbName, True) Then
            If mSchema.CreateFirstCareTables() Then
                MsgBox("データベースの作成は、成功しました。")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Typing the fixed maintenance string with Shift held opens the DB maintenance dialog,
    ''' prefilled with the chosen server and database. Otherwise a browser page opens, and Shift
    ''' picks which one.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnリモート保守.Click
        If PasswordTextBox.Text = "!""""###" Then
            If My.Computer.Keyboard.ShiftKeyDown Then
                Dim frm As New dlgDBメンテナンス()
                With frm
                    If "" <> cmbサーバー名.Text Then
                        .ログイン_コンピュータ名 = cmbサーバー名.Text
                    End If
                    If cmbデータベース名.SelectedItem IsNot Nothing Then
                        .ログイン_データベース名 = CStr(cmbデータベース名.SelectedItem)
                    End If
                    .Show()
                End With
                Exit Sub
            End If
        End If
        If My.Computer.Keyboard.ShiftKeyDown Then
            fc.aシステム関係.ブラウザをIE限定で開く("http://remote.example/desk")
        Else
            fc.aシステム関係.ブラウザをIE限定で開く("http://www.helpdesk.example/support/toremote.html")
        End If
    End Sub

    ''' <summary>
    ''' A button caption containing "パスワード" clears every user's password and then forces the
    ''' application to exit. Any other caption clears the login-user count instead.
    ''' </summary>
    Private Sub btnメンテナンス_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnメンテナンス.Click
        If InStr(btnメンテナンス.Text, "パスワード") > 0 Then
            RunTOP画面.Clear全ユーザーのパスワード()
            MsgBox("全ユーザーの「パスワード」をクリアしました。" & vbCr & _
                   "終了後、次回起動時から適用されます。")
            fc.aシステム関係.強制終了()
        Else
            RunTOP画面.Clearログイン数()
            MsgBox("「ログインユーザー数」をクリアしました。")
        End If
    End Sub

    ''' <summary>
    ''' Returns False when no cancellation code is stored. Otherwise it shows a message with the
    ''' decoded time and returns True, which blocks the login.
    ''' </summary>
    Private Function Isファーストケア解約済み() As Boolean
        Dim Midashi As String = PropDB.FC_解約コード
        Dim fc認証番号 As String() = Split(PropDB.FC_認証番号, "-")

        If "" = Midashi Then
            Return False
        End If
        ' The second hyphen-separated part of the authentication number is subtracted from the
        ' code. The result is left-padded with zeros to 10 digits and read as yyMMddHHmm. Example:
        ' a difference of 123 gives "0000000123", which is not a valid date, so it is shown as
        ' "?0000000123".
        Dim strDate As String = Strings.Right("0000000000" & (Val(Midashi) - Val(fc認証番号(1))), 10)

        If IsDate("20" & Mid(strDate, 1, 2) & "-" & Mid(strDate, 3, 2) & "-" & Mid(strDate, 5, 2) & " " & Mid(strDate, 7, 2) & ":" & Mid(strDate, 9, 2)) Then
            Dim d As Date = CDate("20" & Mid(strDate, 1, 2) & "-" & Mid(strDate, 3, 2) & "-" & Mid(strDate, 5, 2) & " " & Mid(strDate, 7, 2) & ":" & Mid(strDate, 9, 2))
            strDate = fc.d日付関係.和暦YMDHM(d)
        Else
            strDate = "?" & strDate
        End If

        PropMsg.Show("1085", MsgBoxStyle.OkOnly, _
                     "実行日時：" & strDate & vbCr & _
                     vbCr & _
                     "解約コード：" & Midashi)
        Return True
    End Function

    ''' <summary>
    ''' The title follows the selected database name.
    ''' </summary>
    Private Sub cmbデータベース名_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbデータベース名.SelectedIndexChanged
        Me.Text = CStr(cmbデータベース名.SelectedItem) & "にログイン..."
    End Sub

    ''' <summary>
    ''' Guards the Shift drop-down rebuild against running again while it is already working.
    ''' </summary>
    Private mIs処理中 As Boolean
    ''' <summary>
    ''' Holding Shift while opening the list replaces the items with databases from the server,
    ''' sorted. Only names starting with the EXE name are kept, with a trailing "S" dropped from
    ''' that name. Example: "TELMEVIKS" becomes the prefix "TELMEVIK".
    ''' </summary>
    Private Sub cmbデータベース名_ドロップダウンリスト(ByVal sender As Object, ByVal e As EventArgs) Handles cmbデータベース名.DropDown
        If mIs処理中 Then Exit Sub
        If My.Computer.Keyboard.ShiftKeyDown Then
            mIs処理中 = True
            Dim lst As New List(Of String)
            cAdo.GetDataBaseList(lst, "", "", 0)
            lst.Sort()
            Dim sEXE As String = UCase(fc.aシステム関係.実行時のEXE名())
            If "S" = Mid(sEXE, Len(sEXE)) Then
                sEXE = Mid(sEXE, 1, Len(sEXE) - 1)
            End If
            ' The list is walked in cFor's 最後から order, and items are removed at its current index.
            Dim ci As New cFor(Of String)(lst, cFor(Of String).en処理順.最後から)
            Dim isOK As Boolean
            For Each str As String In ci
                ' isOK is True when the name contains any facility marker. Facility builds keep
                ' only such names, and other builds keep only names without them.
                If 0 = InStr(str, "生活介護") AndAlso _
                    0 = InStr(str, "_生活") AndAlso _
                    0 = InStr(str, "特養") AndAlso _
                    0 = InStr(str, "老健") AndAlso _
                    0 = InStr(str, "小特") AndAlso _
                    0 = InStr(UCase(str), "GH") AndAlso _
                    0 = InStr(str, "特定") AndAlso _
                    0 = InStr(str, "地特") Then

                    isOK = False
                Else
                    isOK = True
                End If
                If sEXE <> UCase(Mid(str, 1, Len(sEXE))) Then
                    lst.RemoveAt(ci._pInt処理中Index)
                ElseIf fc.Is施設系 Then
                    If Not isOK Then
                        lst.RemoveAt(ci._pInt処理中Index)
                    End If
                Else
                    If isOK Then
                        lst.RemoveAt(ci._pInt処理中Index)
                    End If
                End If
            Next
            ' When every name was removed, the existing items are left unchanged and the guard is
            ' released.
            If 0 = lst.Count Then
                MsgBox(sEXE & "_XXX のデータベースは存在しません")
                mIs処理中 = False
                Exit Sub
            End If

            With cmbデータベース名.Items
                .Clear()
                For Each str As String In lst
                    .Add(str)
                Next
            End With
            mIs処理中 = False
        End If
    End Sub
End Class
