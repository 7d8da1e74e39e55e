' Holds one plan record as public fields, plus two child lists keyed to its PK_福祉用具貸与計画書, and
' coordinates their persistence. On a new save, the parent key, plan number, user key and name are
' assigned and then copied into both lists. Saving, deleting and loading handle the base record
' first and the lists after it, stop at the first failure, and refresh the user's cache entry only
' on full success. Height and weight strings are split at the first dot into integer and fraction
' properties, and a print table merges the two lists row by row.
Partial Public Class cデータ_サービス計画_提供サービス計画書_福祉用具
    Inherits cデータ_基本

    Public PK_福祉用具貸与計画書 As Integer
    Public 計画書番号 As Integer
    Public FK_利用者 As String
    Public 利用者_氏名 As String
    Public 作成日 As Date
    Public 作成者 As String
    Public 介護度 As String
    Public 認定期間_開始_年月日 As Date
    Public 認定期間_終了_年月日 As Date
    Public 利用者_住所_郵便番号 As String
    Public 利用者_住所_都道府県 As String
    Public 利用者_住所_市区町村 As String
    Public 利用者_住所_番地以下 As String
    Public 利用者_TEL As String
    Public 利用者_FAX As String
    Public 支援事業所_PK_事業所キー As String
    Public 担当ケアマネジャー As String
    Public 相談者 As String
    Public ご本人との続柄 As String
    Public 相談日 As Date
    Public ご相談内容 As String
    Public ケアマネジャーとの相談日 As Date
    Public ケアマネジャーとの相談記録 As String
    Public 身体状況ADL_現在日付_年月日 As Date
    Public 身体状況ADL_身長 As String
    Public 身体状況ADL_体重 As String
    Public 身体状況ADL_寝返り As String
    Public 身体状況ADL_起き上がり As String
    Public 身体状況ADL_立ち上がり As String
    Public 身体状況ADL_歩行 As String
    Public 身体状況ADL_移乗 As String
    Public 身体状況ADL_座位 As String
    Public 身体状況ADL_移動 As String
    Public 身体状況ADL_排泄 As String
    Public 身体状況ADL_入浴 As String
    Public 身体状況ADL_その他 As String
    Public 身体状況ADL_疾病 As String
    Public 身体状況ADL_麻痺 As String
    Public 他のサービス利用状況1 As String
    Public 他のサービス利用状況2 As String
    Public 他のサービス利用状況3 As String
    Public 他のサービス利用状況4 As String
    Public 他のサービス利用状況5 As String
    Public 他のサービス利用状況6 As String
    Public 他のサービス利用状況7 As String
    Public 他のサービス利用状況8 As String
    Public 家族構成_主介護者 As String
    Public 利用している福祉用具 As String
    Public 日常生活自立度_障害 As String
    Public 日常生活自立度_認知症 As String
    Public 特記事項 As String
    Public ご本人の気持ち_確認状態 As String
    Public ご本人の気持ち_内容 As String
    Public 生活に対する意向_ご本人 As String
    Public 生活に対する意向_ご家族 As String
    Public 総合的な援助方針 As String
    Public 生活全般の解決すべき課題 As String
    Public 住環境_住居 As String
    Public 住環境_階数 As String
    Public 住環境_エレベーター_有無 As String
    Public 住環境_備考 As String
    Public 福祉用具利用目標 As String
    Public 納入予定日 As Date
    Public 留意点 As String
    Public エディション As Integer

    Public 身体状況ADL_屋内歩行 As String
    Public 身体状況ADL_屋外歩行 As String
    Public 身体状況ADL_食事 As String
    Public 身体状況ADL_更衣 As String
    Public 身体状況ADL_意思の伝達 As String
    Public 身体状況ADL_視覚聴覚 As String
    Public 身体状況ADL_特記事項 As String

    ''' <summary>
    ''' Both lists are created together with the record. ClearData empties them, and only the
    ''' property setters replace them.
    ''' </summary>
    Private m選定福祉用具リスト As New cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具リスト
    Private m課題と目標リスト As New cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標リスト

    Public Property 選定福祉用具リスト() As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具リスト
        Get
            Return m選定福祉用具リスト
        End Get
        Set(value As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具リスト)
            m選定福祉用具リスト = value
        End Set
    End Property

    Public Property 課題と目標リスト() As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標リスト
        Get
            Return m課題と目標リスト
        End Get
        Set(value As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標リスト)
            m課題と目標リスト = value
        End Set
    End Property

    ''' <summary>
    ''' The number is built from the user key and the plan number padded to at least four digits:
    ''' "U01" and 7 give "U01_0007", while 12345 is not cut and gives "U01_12345".
    ''' </summary>
    Public ReadOnly Property _管理番号() As String
        Get
            Return FK_利用者 & "_" & 計画書番号.ToString("0000")
        End Get
    End Property

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    '身体状況ADL_身長_整数 と 身体状況ADL_身長_小数 プロパティの作成=================================================
    Public Property 身体状況ADL_身長_整数() As String
        Get
            Return Get整数(身体状況ADL_身長)
        End Get
        Set(value As String)
            Set整数(身体状況ADL_身長, value)
        End Set
    End Property

    Public Property 身体状況ADL_身長_小数() As String
        Get
            Return Get小数(身体状況ADL_身長)
        End Get
        Set(value As String)
            Set小数(身体状況ADL_身長, value)
        End Set
    End Property

    Public Property 身体状況ADL_体重_整数() As String
        Get
            Return Get整数(身体状況ADL_体重)
        End Get
        Set(value As String)
            Set整数(身体状況ADL_体重, value)
        End Set
    End Property

    Public Property 身体状況ADL_体重_小数() As String
        Get
            Return Get小数(身体状況ADL_体重)
        End Get
        Set(value As String)
            Set小数(身体状況ADL_体重, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns the trimmed text before the first dot, or all of it if there is no dot; " 165.5"
    ''' gives "165". The field must not be Nothing, because Trim is called on it.
    ''' </summary>
    Private Function Get整数(ByRef m変数 As String) As String
        Dim wStr As String = m変数.Trim
        Dim dot As Integer = wStr.IndexOf(".")

        If -1 < dot Then wStr = wStr.Substring(0, dot)
        Return wStr
    End Function

    ''' <summary>
    ''' Replaces the part before the first dot and keeps the dot and fraction, so "165.5" set to
    ''' "170" gives "170.5". With no dot, the field becomes the value as given, even an empty one.
    ''' </summary>
    Private Sub Set整数(ByRef m変数 As String, ByVal value As String)
        Dim wStr As String = m変数.Trim
        Dim dot As Integer = wStr.IndexOf(".")
        If -1 < dot Then
            m変数 = value & wStr.Substring(dot, wStr.Length - dot)
        Else
            m変数 = value
        End If
    End Sub

    ''' <summary>
    ''' Returns the text after the first dot, so "165.5" gives "5" and "165." gives an empty string.
    ''' With no dot it also returns an empty string.
    ''' </summary>
    Private Function Get小数(ByRef m変数 As String) As String
        Dim wStr As String = m変数.Trim
        Dim dot As Integer = wStr.IndexOf(".")
        If -1 < dot Then
            dot = dot + 1
            wStr = wStr.Substring(dot, wStr.Length - (dot))
        Else
            wStr = ""
        End If

        Return wStr
    End Function

    ''' <summary>
    ''' Setting an empty fraction when the field has a dot removes the dot and the fraction and
    ''' keeps the integer part, e.g. "165.5" becomes "165". With no dot, "165" set to "3" becomes "165.3", and an
    ''' empty value leaves the field unchanged.
    ''' </summary>
    Private Sub Set小数(ByRef m変数 As String, ByVal value As String)
        Dim wStr As String = m変数.Trim
        Dim dot As Integer = wStr.IndexOf(".")
        If -1 < dot Then
            If value = "" Then
                m変数 = wStr.Substring(0, dot)
            Else
                m変数 = wStr.Substring(0, dot) & "." & value
            End If
        Else
            If Not value = "" Then
                m変数 = wStr & "." & value
            End If
        End If
    End Sub

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    ' AutoGenerated
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_提供_福祉用具貸与個別援助計画書")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)

        MyBase.New(itemList, tblName)

        ModifyList("PK_福祉用具貸与計画書")
        ModifyList("計画書番号")
        ModifyList("FK_利用者")
        ModifyList("利用者_氏名")
        ModifyList("身体状況ADL_身長")
        ModifyList("身体状況ADL_体重")
        ModifyList("エディション")
    End Sub

    ''' <summary>
    ''' Keys are assigned only when isNew. On every save, the parent key, user key and name are then
    ''' copied into both lists, because SaveData_Ado saves the lists without setting these values
    ''' itself.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            Me.PK_福祉用具貸与計画書 = Get最大_計画基準番号_改(adoObj, "T_サービス計画_提供_福祉用具貸与個別援助計画書", "PK_福祉用具貸与計画書", True, "")
            ' The plan number is looked up with a filter limited to the selected user, while the
            ' primary key above uses no filter.
            Me.計画書番号 = Get最大_計画基準番号_改(adoObj, "T_サービス計画_提供_福祉用具貸与個別援助計画書", "計画書番号", False, String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key))
            Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            ' The user name is taken from the cache only at creation; later saves keep the name
            ' already stored.
            Me.利用者_氏名 = mCashManager.Get利用者情報(Me.FK_利用者).simei
        End If

        選定福祉用具リスト.FK_親キー = PK_福祉用具貸与計画書
        課題と目標リスト.FK_親キー = PK_福祉用具貸与計画書

        選定福祉用具リスト.FK_利用者 = FK_利用者
        課題と目標リスト.FK_利用者 = FK_利用者

        選定福祉用具リスト.利用者_氏名 = 利用者_氏名
        課題と目標リスト.利用者_氏名 = 利用者_氏名


        Return True

    End Function

    ''' <summary>
    ''' Saves the record, then the item list, then the goal list, each only if the previous step
    ''' succeeded. The user's cache entry is updated only after all three succeed.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean

        Dim rc As Boolean

        rc = MyBase.SaveData_Ado(adoObj, isNew)
        If (rc = False) Then Return False

        rc = 選定福祉用具リスト.SaveData_Ado(adoObj, isNew)

        If (rc = True) Then rc = 課題と目標リスト.SaveData_Ado(adoObj, isNew)
        If (rc = True) Then mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
        Return rc

    End Function

    ''' <summary>
    ''' Deletes in the same order as saving and passes PK_福祉用具貸与計画書 to both lists. The cache is
    ''' updated only if every delete succeeds.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean

        Dim rc As Boolean

        rc = MyBase.DeleteData_Ado(adoObj)
        If (rc = False) Then Return False

        rc = 選定福祉用具リスト.DeleteData_Ado(adoObj, PK_福祉用具貸与計画書)
        If (rc = True) Then rc = 課題と目標リスト.DeleteData_Ado(adoObj, PK_福祉用具貸与計画書)

        If (rc = True) Then mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
        Return rc

    End Function

    ''' <summary>
    ''' The lists are loaded by PK_福祉用具貸与計画書 as it stands after the base load, so they must come
    ''' second. A base failure returns False without touching the lists.
    ''' </summary>
    Public Overrides Function LoadData(Optional defaultTblName As String = "", Optional defaultFindStr As String = "", Optional defaultOrderStr As String = "") As Boolean
        Dim rc As Boolean

        rc = MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)
        If (rc = False) Then Return False

        rc = 選定福祉用具リスト.LoadDataByFK_親キー(PK_福祉用具貸与計画書)
        If (rc = True) Then rc = 課題と目標リスト.LoadDataByFK_親キー(PK_福祉用具貸与計画書)

        Return rc

    End Function
    Public Overrides Sub ClearData()
        MyBase.ClearData()
        選定福祉用具リスト.Clear()
        課題と目標リスト.Clear()
    End Sub

    ''' <summary>
    ''' Places the two lists' print tables side by side, so source row i of each fills row i of the
    ''' result.
    ''' </summary>
    Public Function Get_Combined印刷データテーブル_H26() As DataTable
        Dim carDTa, gCarDta As DataTable
        Dim iCnt As Integer
        Dim CarDTa_Combined As New DataTable


        With CarDTa_Combined
            Dim dtCombined_Cols As DataColumnCollection = .Columns

            ' Creates 40 string columns: the four item columns for indexes 1 to 8, and the two
            ' goal columns for indexes 1 to 4 only.
            For i As Integer = 1 To 8
                dtCombined_Cols.Add("品目" & i, GetType(String))
                dtCombined_Cols.Add("単位数" & i, GetType(String))
                dtCombined_Cols.Add("機種_型式" & i, GetType(String))
                dtCombined_Cols.Add("選定理由" & i, GetType(String))

                If i < 5 Then dtCombined_Cols.Add("生活全般の解決すべき課題" & i, GetType(String))
                If i < 5 Then dtCombined_Cols.Add("福祉用具利用目標" & i, GetType(String))

            Next

        End With
        carDTa = Me.選定福祉用具リスト.Get_印刷データテーブル_H26()
        gCarDta = Me.課題と目標リスト.Get_印刷データテーブル_H26()

        iCnt = 0

        ' The result has as many rows as the longer source; 3 item rows and 1 goal row give 3
        ' rows.
        iCnt = System.Math.Max(carDTa.Rows.Count, gCarDta.Rows.Count)

        For i As Integer = 0 To iCnt - 1
            Dim carDra As DataRow = CarDTa_Combined.NewRow

            ' Rows past a source's end leave that source's columns DBNull, so in the example rows
            ' 2 and 3 have no goal values. Each source table must have these column names, or the
            ' indexer throws.
            If i <= carDTa.Rows.Count - 1 Then
                For j As Integer = 1 To 8
                    carDra("品目" & j) = carDTa.Rows(i)("品目" & j)
                    carDra("単位数" & j) = carDTa.Rows(i)("単位数" & j)
                    carDra("機種_型式" & j) = carDTa.Rows(i)("機種_型式" & j)
                    carDra("選定理由" & j) = carDTa.Rows(i)("選定理由" & j)
                Next
            End If

            If i <= gCarDta.Rows.Count - 1 Then
                For j As Integer = 1 To 4
                    carDra("生活全般の解決すべき課題" & j) = gCarDta.Rows(i)("生活全般の解決すべき課題" & j)
                    carDra("福祉用具利用目標" & j) = gCarDta.Rows(i)("福祉用具利用目標" & j)
                Next
            End If

            CarDTa_Combined.Rows.Add(carDra)

        Next

        Return CarDTa_Combined

    End Function
End Class
