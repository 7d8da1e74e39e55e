''' <summary>
''' Holds one functional-training plan header row, its detail rows in mListデータ_詳細 and the details
''' removed while editing in mList削除データ. Loading reads the header, then the details whose FK matches
''' its PK, ordered by 表示SEQ番号. Saving first gives the header a PK if it has none, then copies the
''' header keys onto the detail list, saves the header, deletes removed details and saves the rest.
''' On create or copy, key fields come from the service-plan basic record, and a copy also gets a
''' period that follows the user's latest plan.
''' </summary>
Public Class cデータ_提供サービス計画_機能訓練計画01_基本
    Inherits cデータ_基本
    Implements Iデータ_計画書系_新規_複写_関連データ有

#Region "DB項目"
    Public PK_機能訓練計画書_基本 As Integer
    Public FK_計画基準 As Integer

    Public 計画書番号 As Integer

    Public FK_利用者 As String
    Public 利用者_氏名 As String

    Public 作成日 As Date
    Public 作成者 As String
    Public 開始日 As Date
    Public 終了日 As Date
    Public 初回評価 As String
    Public 特記事項 As String
#End Region

#Region "ToString"
    Overrides Function ToString() As String
        Const T As String = " "
        Dim col As String = ""

        ' Builds debug text such as PK005 for key 5, followed by the user, the plan-basis key, the
        ' period in era form and the table name.
        col &= "PK" & Format(PK_機能訓練計画書_基本, "000") & " "
        col &= 利用者_氏名 & "(" & FK_利用者 & ")"
        col &= " FK計画基準(" & FK_計画基準 & ")"
        col &= T & d日付関係.和暦YMD(開始日, False)
        col &= " ～ " & d日付関係.和暦YMD(終了日, False)

        col &= " T名=" & TBL_NAME()

        Return col
    End Function
#End Region

    Public Property mListデータ_詳細 As New Listデータ_提供サービス計画_機能訓練計画02_詳細
    Public Property mList削除データ As New Listデータ_提供サービス計画_機能訓練計画02_詳細

    Overloads Shared Function TBL_NAME() As String
        Return "T_サービス計画_提供_機能訓練計画書01_基本"
    End Function

    Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

#Region "コンストラクタ"
    Sub New()
        Me.New(Nothing, TBL_NAME)
    End Sub
    Sub New(ByVal adoObj As cAdo)
        MyBase.New(adoObj)
    End Sub
    ''' <summary>クローン作成時のみ使用</summary>
    ''' <remarks></remarks>
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        Me.ModifyList("PK_機能訓練計画書_基本")
        Me.ModifyList("FK_計画基準")
        Me.ModifyList("計画書番号")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者_氏名")
    End Sub

#End Region

    ''' <summary>
    ''' Both detail lists are emptied along with the base fields, so no rows from an earlier plan
    ''' stay attached.
    ''' </summary>
    Public Overrides Sub ClearData()
        Me.mListデータ_詳細.Clear()
        Me.mList削除データ.Clear()
        MyBase.ClearData()
    End Sub


#Region "LoadData"
    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        Me.mListデータ_詳細.Clear()
        Me.mList削除データ.Clear()

        ' Uses And, not AndAlso, so the detail query still runs when the header load returns
        ' False; the result is True only if both loads succeed.
        Return MyBase.LoadData_Ado(adoObj) _
                  And Me.mListデータ_詳細.LoadData(adoObj, _
                  String.Format("FK_機能訓練計画書_基本 = {0}", PK_機能訓練計画書_基本), _
                  "表示SEQ番号")

    End Function
#End Region

#Region "SaveData"
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean

        ' A PK of zero or less marks a row with no key yet; assigning it here, before
        ' SaveData_Ado, lets the detail rows reference it.
        If Me.PK_機能訓練計画書_基本 <= 0 Then
            Me.PK_機能訓練計画書_基本 = get_max_PK_機能訓練計画書_基本(adoObj)
        End If

        Return True
    End Function

    Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean

        ' The detail list takes the header PK and shared keys before saving, so the details of a
        ' new plan point at the PK assigned in SaveData_Lock直後.
        Me.mListデータ_詳細.FK_機能訓練計画書_基本 = Me.PK_機能訓練計画書_基本
        Me.mListデータ_詳細.FK_計画基準 = Me.FK_計画基準
        Me.mListデータ_詳細.FK_利用者 = Me.FK_利用者
        Me.mListデータ_詳細.利用者_氏名 = Me.利用者_氏名

        ' The plan row is saved, removed details are deleted, then the remaining details are
        ' saved. A failed step stops the ones after it.
        Return MyBase.SaveData_Ado(adoObj, isNew) _
                AndAlso Me.mList削除データ.DeleteData(adoObj) _
                AndAlso Me.mListデータ_詳細.SaveData(adoObj)
    End Function

    ''' <summary>
    ''' Returns the highest PK plus one, e.g. a highest key of 7 gives 8, and returns 1 when the
    ''' query yields no row.
    ''' </summary>
    Overloads Shared Function get_max_PK_機能訓練計画書_基本(ByVal adoObj As cAdo) As Integer

        adoObj.GetRs(String.Format("Select Max([PK_機能訓練計画書_基本]) As [Max番号] From [{0}]", TBL_NAME))
        If adoObj.EOF = False Then
            Return mAdo.Null2Int(adoObj.GetInt("Max番号")) + 1
        Else
            Return 1
        End If
    End Function

#End Region

#Region "DeleteData"
    Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean

        ' The detail rows are deleted with their plan, only once the plan row is deleted.
        Return MyBase.DeleteData_Ado(adoObj) _
                AndAlso Me.mListデータ_詳細.DeleteData(adoObj)
    End Function
#End Region

    '################### Iデータ_計画書系_関連データ有_新規作成 用関数 #################
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_提供サービス計画_機能訓練計画01_基本
    End Function

    ''' <summary>基本情報から設定</summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時

        Dim dataParent As Abstractデータ_提供サービス計画書_基本情報v5 = ParentData

        With dataParent
            Me.FK_計画基準 = .PK_計画基準
            Me.計画書番号 = .計画書番号
            Me.FK_利用者 = .FK_利用者
            Me.利用者_氏名 = .利用者_氏名

            ' Only a copy gets new dates, a creator and a creation date; a plain new plan keeps
            ' just the keys set above.
            If .IsRunning複写処理 Then
                Dim d As Date
                ' Rows for this user come newest 終了日 first and the loop exits after the first one,
                ' so d holds the latest end date; quotes in the user key are doubled for the SQL
                ' literal.
                For Each wAdo As cAdo In New SelectAll(TBL_NAME, _
                                                      String.Format("[FK_利用者] = '{0}'", Replace(Me.FK_利用者, "'", "''")), _
                                                      "[終了日] desc", _
                                                      fc.AdoObj_Seq)
                    d = wAdo.GetDate("終了日")
                    Exit For
                Next

                ' When no usable date is found, the new period follows this instance's own 終了日;
                ' either way 開始日 is the next day and 終了日 is derived from it by 三ヶ月後の前日.
                If mAdo.isNullDate(d) Then
                    Me.開始日 = d日付関係.翌日または前日(Me.終了日, 1)
                    Me.終了日 = d日付関係.三ヶ月後の前日(Me.開始日)
                Else
                    Me.開始日 = d日付関係.翌日または前日(d, 1)
                    Me.終了日 = d日付関係.三ヶ月後の前日(Me.開始日)
                End If

                Me.作成日 = .計画基準日
                Me.作成者 = PropRes.LoginUserId
                If "admin" = LCase(Me.作成者) Then Me.作成者 = "" '開発必須ユーザー名対応 2012/06/19
            End If
        End With
    End Sub

End Class

'***************************************************
'*                                                 *
'*                 副処理_Listデータ               *
'*                                                 *
'***************************************************
Public Class MultiRowCreater機能訓練計画_行
    Inherits MultiRowCreater

    ''' <summary>
    ''' Supplies a new My提供サービス計画_機能訓練計画_行 control whenever the multi-row creator asks for an
    ''' instance.
    ''' </summary>
    Public Overrides Function CreateInstance() As System.Windows.Forms.Control
        Return New My提供サービス計画_機能訓練計画_行
    End Function
End Class
