'######################################################
'基本情報①②
'######################################################
Public Class cデータ_提供サービス計画書_基本情報_通所介護
    Inherits Abstractデータ_提供サービス計画書_基本情報v5

    Sub New()
        MyBase.New(Nothing, "T_サービス計画_提供_基本情報")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    ''' <summary>
    ''' After the base items, three day-care plan records are appended: the plan, assistance
    ''' contents and assistance goals. All three share one filter on user and plan basis, so they
    ''' load the rows that belong to this basic-info record.
    ''' </summary>
    Public Overrides Sub Create関連データリストインスタンスExtracted(ByVal argList As System.Collections.Generic.List(Of cデータ_基本))

        MyBase.Create関連データリストインスタンスExtracted(argList)

        Dim find関連データSql As String = Me.find関連データSql()

        Dim plan As New cデータ_提供サービス計画書_通所介護計画書
        plan.SQL_Find = find関連データSql
        Dim kyojuCon As New cデータ_提供サービス計画書_通所介護_援助内容
        kyojuCon.SQL_Find = find関連データSql
        Dim kyojuKadai As New cデータ_提供サービス計画書_通所介護_援助目標
        kyojuKadai.SQL_Find = find関連データSql

        argList.Add(plan)
        argList.Add(kyojuCon)
        argList.Add(kyojuKadai)

    End Sub
    Public Overrides Sub Create削除時_関連データリストインスタンス(ByVal argList As System.Collections.Generic.List(Of cデータ_基本), ByVal adoObj As cAdo)
        MyBase.Create削除時_関連データリストインスタンス(argList, adoObj)
        ' Delete and copy both extend the base list with the functional-training basic and detail
        ' records. The list built for creation above does not include these two.
        Me.make関連データインスタンスリスト(argList)
    End Sub
    Public Overrides Sub Create複写作成時_関連データリストインスタンス(ByVal argList As System.Collections.Generic.List(Of cデータ_基本), ByVal adoObj As cAdo)
        MyBase.Create複写作成時_関連データリストインスタンス(argList, adoObj)
        Me.make関連データインスタンスリスト(argList)
    End Sub
    ''' <summary>
    ''' Renumbering runs only when the base save succeeded and a copy is in progress. Otherwise the
    ''' base result is returned unchanged.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If MyBase.SaveData_Lock直後(adoObj, isNew) Then
            If Me.IsRunning複写処理 Then
                Dim fk_基本 As Integer = 0
                Dim pk_詳細 As Integer = 0
                ' Order matters: fk_基本 and pk_詳細 are set only when a basic row is met. Any detail
                ' row seen before one keeps 0 for both values. make関連データインスタンスリスト adds basic
                ' before detail, which keeps this order.
                For Each rowData As cデータ_基本 In executor新規_複写.List新規作成時関連データ
                    If TypeOf rowData Is cデータ_提供サービス計画_機能訓練計画01_基本 Then
                        fk_基本 = cデータ_提供サービス計画_機能訓練計画01_基本.get_max_PK_機能訓練計画書_基本(adoObj)
                        pk_詳細 = cデータ_提供サービス計画_機能訓練計画02_詳細.get_max_PK_機能訓練計画書_詳細(adoObj)


                        ' The copied basic row takes the value from get_max_PK_機能訓練計画書_基本 directly
                        ' as its key, and the detail rows that follow point to it as their FK.
                        CType(rowData, cデータ_提供サービス計画_機能訓練計画01_基本).PK_機能訓練計画書_基本 = fk_基本
                    End If
                    If TypeOf rowData Is cデータ_提供サービス計画_機能訓練計画02_詳細 Then
                        CType(rowData, cデータ_提供サービス計画_機能訓練計画02_詳細).PK_機能訓練計画書_詳細 = pk_詳細
                        ' Each detail row gets the next number. If get_max_PK_機能訓練計画書_詳細 returned
                        ' 20, three details get 20, 21 and 22, all with FK_機能訓練計画書_基本 = fk_基本.
                        pk_詳細 += 1
                        CType(rowData, cデータ_提供サービス計画_機能訓練計画02_詳細).FK_機能訓練計画書_基本 = fk_基本
                    End If
                Next

            End If
            Return True
        Else
            Return False
        End If
    End Function


    Private Function find関連データSql() As String
        Dim sqlStr As String
        ' Single quotes in FK_利用者 are doubled for the SQL string literal, and PK_計画基準 is inserted
        ' unquoted as a number. For user A'1 and plan basis 5 this gives [FK_利用者] = 'A''1' And
        ' [FK_計画基準] = 5.
        sqlStr = String.Format("[FK_利用者] = '{0}' And [FK_計画基準] = {1}", Replace(FK_利用者, "'", "''"), PK_計画基準)
        Return sqlStr
    End Function
    Private Sub make関連データインスタンスリスト(ByRef argList As List(Of cデータ_基本))
        Dim find関連データSql As String = Me.find関連データSql()
        '①機能訓練基本
        Dim com As New cデータ_提供サービス計画_機能訓練計画01_基本
        com.SQL_Find = find関連データSql
        argList.Add(com)
        '②機能訓練詳細
        Dim kunrenD As New cデータ_提供サービス計画_機能訓練計画02_詳細
        kunrenD.SQL_Find = find関連データSql
        argList.Add(kunrenD)
    End Sub

End Class

'######################################################
'通所介護計画書03 (4援助内容)
'######################################################
Public Class cデータ_提供サービス計画書_通所介護_援助内容
    Inherits cデータ_基本
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' These four key fields are filled from the parent basic-info record when a new plan is
    ''' created.
    ''' </summary>
    Public FK_計画基準 As Integer                       '(FK)
    Public 計画書番号 As Integer
    Public FK_利用者 As String
    Public 利用者_氏名 As String
    ''' <summary>
    ''' Three parallel slots: 項目n, 内容n and 留意事項n belong together for each n from 1 to 3.
    ''' </summary>
    Public 項目1 As String
    Public 項目2 As String
    Public 項目3 As String
    Public 内容1 As String
    Public 内容2 As String
    Public 内容3 As String
    Public 留意事項1 As String
    Public 留意事項2 As String
    Public 留意事項3 As String

    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_提供サービス計画書_通所介護_援助内容
    End Function

    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時


        '計画書基本情報データの新規作成時
        Dim basicPlan As Abstractデータ_提供サービス計画書_基本情報v5 = ParentData
        With basicPlan
            Me.FK_計画基準 = .PK_計画基準
            Me.計画書番号 = .計画書番号
            Me.FK_利用者 = .FK_利用者
            Me.利用者_氏名 = .利用者_氏名
        End With
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Sub New()
        Me.New(Nothing, "T_サービス計画_提供_通所介護計画書03_援助内容")
    End Sub
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ' The same four fields that SetParamaterTo関連データAt新規作成時 copies from the parent are
        ' registered through ModifyList.
        Me.ModifyList("FK_計画基準")
        Me.ModifyList("計画書番号")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者_氏名")

    End Sub
End Class
'######################################################
'通所介護計画書02 (3援助目標)
'######################################################
Public Class cデータ_提供サービス計画書_通所介護_援助目標
    Inherits cデータ_基本
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' Same key fields as in 援助内容, filled the same way from the parent basic-info record.
    ''' </summary>
    Public FK_計画基準 As Integer                       '(FK)
    Public 計画書番号 As Integer
    Public FK_利用者 As String
    Public 利用者_氏名 As String
    Public 解決すべき課題 As String
    Public 長期目標 As String
    Public 短期目標 As String
    Public 本人家族の希望 As String
    Public お願い As String
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_提供サービス計画書_通所介護_援助目標
    End Function

    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        '計画書基本情報データの新規作成時
        Dim basicPlan As Abstractデータ_提供サービス計画書_基本情報v5 = ParentData
        With basicPlan
            Me.FK_計画基準 = .PK_計画基準
            Me.計画書番号 = .計画書番号
            Me.FK_利用者 = .FK_利用者
            Me.利用者_氏名 = .利用者_氏名
        End With
    End Sub


    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Sub New()
        Me.New(Nothing, "T_サービス計画_提供_通所介護計画書02_援助目標")
    End Sub
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ' These calls mirror the 援助内容 constructor, for the four key fields copied from the parent.
        Me.ModifyList("FK_計画基準")
        Me.ModifyList("計画書番号")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者_氏名")

    End Sub
End Class
