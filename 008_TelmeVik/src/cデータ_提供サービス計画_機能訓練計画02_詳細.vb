''' <summary>
''' Holds one detail row of a functional-training plan: its target intensity, amount and sets, and
''' the training content it refers to. FK_機能訓練計画書_基本 links it to its header, and 表示SEQ番号 sets its
''' display order when the header loads its details. On creation the shared keys come from the
''' service-plan basic record, and the header PK arrives later through the detail list when the
''' header saves.
''' </summary>
Public Class cデータ_提供サービス計画_機能訓練計画02_詳細
    Inherits cデータ_基本
    Implements Iデータ_計画書系_新規_複写_関連データ有


#Region "DB項目"
    Public PK_機能訓練計画書_詳細 As Integer
    Public FK_機能訓練計画書_基本 As Integer
    Public FK_計画基準 As Integer

    Public FK_利用者 As String
    Public 利用者_氏名 As String

    Public 表示SEQ番号 As Integer

    Public FK_訓練内容 As Integer

    Public 目標_強度 As String
    Public 目標_量 As String
    Public 目標_セット As String
    Public 特記事項 As String


#End Region


#Region "ToString"
    Overrides Function ToString() As String
        Dim col As String = ""

        ' Builds debug text in which the PK and sequence are padded, e.g. PK 12 with sequence 3
        ' gives PK012-03.
        col &= "PK" & Format(PK_機能訓練計画書_詳細, "000") & "-" & Format(表示SEQ番号, "00") & " "
        col &= 利用者_氏名 & "(" & FK_利用者 & ")"
        col &= " FK計画基準(" & FK_計画基準 & ") FK計画基本(" & FK_機能訓練計画書_基本 & ")"

        col &= " T名=" & TBL_NAME()

        Return col
    End Function
#End Region

    Overloads Shared Function TBL_NAME() As String
        Return "T_サービス計画_提供_機能訓練計画書02_詳細"
    End Function


    Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

#Region "コンストラクタ"
    Sub New()
        Me.New(Nothing, TBL_NAME)
    End Sub
    ''' <summary>クローン作成時のみ使用</summary>
    ''' <remarks></remarks>
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        Me.ModifyList("PK_機能訓練計画書_詳細")
        Me.ModifyList("FK_機能訓練計画書_基本")
        Me.ModifyList("FK_計画基準")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者_氏名")
        Me.ModifyList("表示SEQ番号")

    End Sub
#End Region

    ''' <summary>
    ''' Returns the highest detail PK plus one, e.g. a highest key of 7 gives 8, and returns 1 when
    ''' the query yields no row.
    ''' </summary>
    Overloads Shared Function get_max_PK_機能訓練計画書_詳細(ByVal adoObj As cAdo) As Integer
        adoObj.GetRs(String.Format("Select Max([PK_機能訓練計画書_詳細]) As [Max番号] From [{0}]", TBL_NAME))
        If adoObj.EOF = False Then
            Return mAdo.Null2Int(adoObj.GetInt("Max番号")) + 1
        Else
            Return 1
        End If
    End Function

    '################### Iデータ_計画書系_関連データ有_新規作成 用関数 #################
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_提供サービス計画_機能訓練計画02_詳細
    End Function

    ''' <summary>基本情報から設定</summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時

        Dim dataParent As Abstractデータ_提供サービス計画書_基本情報v5 = ParentData

        ' FK_機能訓練計画書_基本 stays unset here; the header's SaveData_Ado passes it to the detail list
        ' when it saves.
        With dataParent
            Me.FK_計画基準 = .PK_計画基準
            Me.FK_利用者 = .FK_利用者
            Me.利用者_氏名 = .利用者_氏名
        End With
    End Sub
End Class
