Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Public Module mAdo
    Public Const UNIQUE_KEYNAME As String = "更新キー"

    Public Const TBL_KANRI As String = "K_管理情報"
    Public Const TBL_USER As String = "M_ログインユーザー情報"

    Public Const TBL_SYOKUIN As String = "M_登録情報_職員"
    Public Const TBL_MS_JIGYOSYO As String = "M_登録情報_サービス事業者"
    Public Const TBL_JISYAJOHO As String = "M_登録情報_自社"
    Public Const TBL_HOKENSYA As String = "M_登録情報_保険者"

    Public Const TBL_RIYOSYA As String = "M_利用者_個人"
    Public Const TBL_HOKENSYO As String = "M_利用者情報_被保険者証"
    Public Const TBL_KOHI As String = "M_利用者情報_公費"
    Public Const TBL_FUTAN As String = "T_利用者情報_負担額"

    Public Const TBL_LOG As String = "K_log"
    Public Const TBL_HISTORY As String = "M_履歴"

    Public Const TBL_BUNREI As String = "M_文例設定"
    Public Const TBL_HOLIDAY As String = "M_登録情報_祝祭日"

    Public Const TBL_PROGRAM As String = "K_アップロード"

    Public Const TBL_AZUKARIKIN_RIYOSYA As String = "預り金_M_利用者_個人"
    Public Const TBL_AZUKARIKIN_BANK As String = "預り金_金融機関情報TBL"
    Public Const TBL_AZUKARIKIN_DAICYO As String = "預り金_台帳TBL"
    Public Const TBL_AZUKARIKIN_TEKIYO As String = "預り金_摘要TBL"
    Public Const TBL_AZUKARIKIN_RIYOSYA_RIREKI As String = "預り金_利用者_更新履歴TBL"

    Public Const TBL_BANK As String = "銀行マスタTBL"
    Public Const TBL_SITEN As String = "支店マスタTBL"

    Public Const NULL_INT As Integer = Integer.MinValue
    ''' <summary>
    ''' The Long marker equals Int32.MinValue, so an Integer NULL_INT widened to Long still counts
    ''' as null.
    ''' </summary>
    Public Const NULL_LONG As Long = Int32.MinValue
    Public Const NULL_DATE_YEAR As Integer = 1899

    Public Function AdoMakeSqlWhere(Optional ByVal prefix As String = "", Optional ByVal isSingle As Boolean = False) As String
        Dim where As String = ""

        Dim isAnd As String = ""

        If isSingle = False Then
            isAnd = "And "
        End If

        ' The clause ends in "And " unless isSingle is set, so the caller must append a condition.
        where = " Where " & If(prefix <> "", prefix & ".", "") & "[レコード削除情報] Is Null " & isAnd
        Return where
    End Function

    Public Function AdoMakeSqlSelectAll(ByVal tblName As String, Optional ByVal prefix As String = "", Optional ByVal isSingle As Boolean = False) As String
        Dim msg As String
        ' prefix serves as the table alias here and as the column qualifier below. For example,
        ' table T with prefix "a" gives "... From [T] a  Where a.[レコード削除情報] Is Null And ".
        Dim msgFrom As String = String.Format(" From [{0}] {1} ", tblName, prefix)
        Dim isAnd As String = ""

        If isSingle = False Then
            isAnd = "And "
        End If

        If prefix <> "" Then
            prefix = prefix & "."
        End If

        msg = String.Format("Select * {0} Where {1}[レコード削除情報] Is Null {2}", msgFrom, prefix, isAnd)
        Return msg
    End Function

    Public Function isNullInt(ByVal i As Integer) As Boolean
        If i = mAdo.NULL_INT Then
            Return True
        End If

        Return False
    End Function

    Public Function isNullLong(ByVal l As Long) As Boolean
        If l = mAdo.NULL_LONG Then
            Return True
        End If

        Return False
    End Function

    Public Function isNullDate(ByVal d As Date) As Boolean
        ' The check goes through the string form. An unset Date is year 1, so it counts as null.
        Return isNullDate(d.ToString)
    End Function

    ''' <summary>True when the date carries no calendar day: unset (year 1, the null year 1899, 1900-01-01) at any time of day, or a weekly-plan time on the 2099 base day.</summary>
    Public Function isNull_YMD_WeekYMD(ByVal d As Date) As Boolean
        Return d.Year = 1 OrElse d.Year = NULL_DATE_YEAR OrElse (d.Year = 1900 AndAlso d.Month = 1 AndAlso d.Day = 1) OrElse d.Year = 2099
    End Function

    Public Function isNullDate(ByVal d As String) As Boolean

        If IsDate(d) = False Then
            Return True
        End If

        ' Null means text that is not a date, 1900-01-01 at midnight, or any time in year 1. A date
        ' in year 1899 counts only at exactly midnight, because And binds tighter than OrElse. A
        ' time box's time is held on 1900-01-01 and is not null.
        If DatePart("yyyy", d) = 1900 AndAlso _
        DatePart("m", d) = 1 AndAlso _
        DatePart("d", d) = 1 AndAlso _
        TimeValue(d) = Date.MinValue Then
            Return True
        ElseIf DatePart("yyyy", d) = 1 OrElse _
        DatePart("yyyy", d) = mAdo.NULL_DATE_YEAR And _
        DatePart("h", d) = 0 And _
        DatePart("n", d) = 0 And _
        DatePart("s", d) = 0 Then
            Return True
        End If

        Return False
    End Function

    Public Function Null2Long(ByVal inval As Long) As Long
        If inval = NULL_LONG Then
            Return 0
        End If

        Return inval
    End Function

    Public Function Null2Int(ByVal inval As Integer) As Integer
        If inval = NULL_INT Then
            Return 0
        End If

        Return inval
    End Function

    ''' <summary>
    ''' Creates database dbName on the login's SQL server (PropRes.SQL_ServerName\SQL_Instance).
    ''' Returns False when it fails; isSilent leaves the failure unreported.
    ''' </summary>
    Public Function MSEE_CreateDataBase(ByVal dbName As String, ByVal isSilent As Boolean) As Boolean
        ' 008 creates its database from the login dialog, before any connection has cached the server in
        ' PropRes and before the viewer's settings file is open: it is FirstCare.Ini beside the program.
        If fc.IniFc Is Nothing Then fc.IniFc = New cIniFile(fc.s文字関係.AddTail(fc.aシステム関係.実行時のEXEパス(), "\") + "FirstCare.Ini")
        Dim ds As String = "", db As String = ""
        fc.get_DsDb(ds, db)
        Dim cnStr As String = String.Format("Data Source={0};Initial Catalog=master;user id=sa;password={1};", ds, "YOUR_SA_PASSWORD")
        Try
            Using cn As New System.Data.SqlClient.SqlConnection(cnStr)
                cn.Open()
                Using cmd As New System.Data.SqlClient.SqlCommand("CREATE DATABASE [" & Replace(dbName, "]", "]]") & "]", cn)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            If Not isSilent Then MsgBox("データベースの作成に失敗しました。" & vbCr & ex.Message)
            Return False
        End Try
    End Function

End Module
