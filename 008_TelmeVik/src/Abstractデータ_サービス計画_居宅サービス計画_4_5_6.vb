''' <summary>
''' Base for care-plan records that point to a plan sheet 1 row through a plan key. Subclasses
''' supply that key, the related plan number, a fresh instance and their own combo item. The shared
''' query helper uses the fresh instance to left join the record table with plan sheet 1 on
''' FK_計画_基準. It renames every column as table_field so the two tables' columns stay apart, and it
''' loads one new instance per row. Get関連計画書1_Is小規模多機能作成 sets the small-scale flag from a list of
''' plan sheet 1 rows, and Get小規模多機能で作成 then uses that flag to choose its printed prefix.
''' </summary>
Public MustInherit Class Abstractデータ_サービス計画_居宅サービス計画_4_5_6
    Inherits cデータ_基本

#Region "抽象プロパティー"
    'AbstractプロパティーFK計画Keyフィールド
    Public MustOverride ReadOnly Property FK計画Keyフィールド() As Integer

    'Clone機能インスタンスを生成
    Public MustOverride Function Creareインスタンス() As Abstractデータ_サービス計画_居宅サービス計画_4_5_6

    'Abstractプロパティー関連計画書1_計画書番号
    Public MustOverride ReadOnly Property 関連計画書1_計画書番号() As Integer

#End Region


#Region "Public property"


    Public Property 関連計画書1_Is小規模() As Boolean

#End Region

#Region "Constructor"
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub
#End Region


    ''' <summary>
    ''' 計画書１を元に計画書が小規模なのかを取得
    ''' </summary>
    ''' <param name="K1viewList"></param>
    ''' <remarks></remarks>
    Public Sub Get関連計画書1_Is小規模多機能作成(ByVal K1viewList As cデータ_計画書_計画書1())
        ' Takes the first plan sheet 1 whose FK_計画_基準 equals this record's key. If nothing
        ' matches, the flag keeps its earlier value.
        Dim K1xxx As cデータ_計画書_計画書1
        For Each K1xxx In K1viewList
            If Me.FK計画Keyフィールド = K1xxx.FK_計画_基準 Then
                関連計画書1_Is小規模 = K1xxx.Is小規模多機能計画
                Exit For
            End If
        Next K1xxx
    End Sub
    ''' <summary>
    ''' 小規模多機能版認証済み
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Overridable ReadOnly Property Get小規模多機能版_認証済み() As Boolean
        Get
            Return fc.Is小規模多機能版_認証済み
        End Get
    End Property
    ''' <summary>
    ''' 印刷（計画書2から使用）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' '作成時点で小規模多機能計画作成[小:]か否か作成
    ''' </remarks>
    Protected Function Get小規模多機能で作成() As String
        ' The result is "No " when the small-scale edition is not authenticated. Otherwise it is
        ' "小:" for a small-scale related plan ("複:" when the composite edition is also
        ' authenticated), or three spaces for any other plan. Call Get関連計画書1_Is小規模多機能作成 first, or
        ' the flag is still False.
        Dim str作成 As String = "No "
        If Me.Get小規模多機能版_認証済み Then
            If 関連計画書1_Is小規模 = True Then
                str作成 = "小:"
                If fc.Is複合型サービス版_認証済み Then
                    str作成 = Replace(str作成, "小", "複")
                End If
            Else
                str作成 = Space(3)
            End If
        End If
        Return str作成
    End Function
    ''' <summary>
    ''' Public entry point; the combo item for each record comes from the subclass override.
    ''' </summary>
    Public Function CreateComboDataBy計画書毎() As cComboData
        Return InvokeComboDataBy計画書毎()
    End Function
    Public MustOverride Function InvokeComboDataBy計画書毎() As cComboData

    Protected Overridable Property 前回作成時データ_更新キー() As String

#Region "Shared"
    ''' <summary>
    ''' フィールド名の重複を避ける為　フィールド名にテーブル名をコピー
    ''' </summary>
    ''' <param name="data"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function renameFields(ByVal data As cデータ_基本) As String
        Dim result As String = ""
        ' Takes the public fields found by reflection and then adds 更新キー and レコード更新情報 by hand. For
        ' example, field 計画書番号 on table T gives "T.計画書番号 As T_計画書番号", with items joined by commas.
        For Each item As System.Reflection.FieldInfo In data.GetType().GetFields()
            If result <> "" Then result &= ","
            result &= String.Format("{1}.{0} As {1}_{0}", item.Name, data.SQL_TblName)
        Next
        result &= String.Format(",{0}.更新キー As {0}_更新キー", data.SQL_TblName)
        result &= String.Format(",{0}.レコード更新情報 As {0}_レコード更新情報", data.SQL_TblName)
        Return result
    End Function


    Public Shared Function getViewListLeftJoin居宅サービス計画書1(ByVal argData As Abstractデータ_サービス計画_居宅サービス計画_4_5_6, ByVal tableName As String, Optional ByVal sql_OrderBy As String = "") As cデータ_基本()
        ' A non-empty sort string gets "Order by" put in front of it; an empty one adds nothing.
        If sql_OrderBy <> "" Then sql_OrderBy = String.Format("Order by {0}", sql_OrderBy)
        Dim db As cAdo = fc.AdoObj_Seq
        Dim sql As String = "select {2},{3} from {0} LEFT JOIN {1} on {0}.FK_計画_基準 = {1}.FK_計画_基準 Where {1}.レコード削除情報 Is Null"
        sql = String.Format(sql, tableName, "T_サービス計画_居宅_計画書1", renameFields(argData.Creareインスタンス), renameFields(New cデータ_計画書_計画書1()))
        ' Keeps only undeleted rows for the selected user. Single quotes in the user key are
        ' doubled so the key stays one SQL literal.
        sql &= String.Format(" And {0}.レコード削除情報 Is Null And {0}.FK_利用者 = '{1}' {2}", tableName, Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), sql_OrderBy)
        db.GetRs(sql)
        Dim data_list() As cデータ_基本 = {}
        Dim wTK As Abstractデータ_サービス計画_居宅サービス計画_4_5_6
        Dim index As Integer = 0
        While Not db.EOF
            ' Each row gets a new instance, so no two array elements share an object. The array
            ' grows by one per row with ReDim Preserve, and no rows gives a zero-length array.
            wTK = argData.Creareインスタンス
            ReDim Preserve data_list(index)
            db.Load_1レコードForLeftJoinSQL(wTK, tableName)
            data_list(index) = wTK
            index += 1
            db.MoveNext()
        End While
        Return data_list
    End Function

    Public Shared Function getSQLstring_IN_FK_計画_基準(ByVal wTKList() As cデータ_基本) As String
        Dim Result As String = "[FK_計画_基準]  in ("

        Dim wList As New List(Of Integer)
        Dim wTK As Abstractデータ_サービス計画_居宅サービス計画_4_5_6
        ' Every element must be a subclass of this type or the loop cast fails. A repeated key is
        ' kept once, in first-seen order.
        For Each wTK In wTKList
            If Not wList.Contains(wTK.FK計画Keyフィールド) Then
                wList.Add(wTK.FK計画Keyフィールド)
            End If
        Next

        Dim wID As Integer
        For Each wID In wList
            Result &= wID & " ,"
        Next

        ' Trims the trailing comma. For example, keys 5, 7, 5 give "[FK_計画_基準]  in (5 ,7 )".
        If Result.EndsWith(",") Then
            Result = Mid(Result, 1, Len(Result) - 1)
        End If

        Result &= ")"

        Return Result
    End Function
#End Region

End Class
