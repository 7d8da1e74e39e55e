''' <summary> クラス: cデータ_提供サービス計画書_利用者状況記録2 </summary>
Partial Public Class cデータ_提供サービス計画書_利用者状況記録2
    Inherits cデータ_基本
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' Only these five key fields are set from the parent plan by SetParamaterTo関連データAt新規作成時.
    ''' </summary>
    Public FK_計画基準 As Integer
    Public 計画書番号 As Integer
    Public サービス区分 As Integer
    Public FK_利用者 As String
    Public 利用者_氏名 As String

    ''' <summary>
    ''' The new-creation path below does not set these free-text fields.
    ''' </summary>
    Public ケアプランの概要 As String
    Public 希望サービス内容 As String
    Public 希望サービス曜日時間 As String
    Public サービス提供上の留意点 As String

#Region " 基本実装（定型実装..initialize,CreateInstance）.. "
    ''' <summary> データタイプ(Typeオブジェクト)の取得 </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Sub New()
        ' No item list is passed, and the table name is fixed, so every instance returned by
        ' Createデータインスタンス targets this table.
        MyClass.New(Nothing, "T_サービス計画_提供_利用者状況記録2")
    End Sub

    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.new(itemList, tblName)

        ' ModifyList gets only the five key fields, not the three text fields.
        Me.ModifyList("FK_計画基準")
        Me.ModifyList("計画書番号")
        Me.ModifyList("サービス区分")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者_氏名")


    End Sub

    ''' <summary> 同クラスのインスタンスを作成 </summary>
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_提供サービス計画書_利用者状況記録2
    End Function
#End Region

#Region " Iデータ_計画書系_新規_複写_関連データ実装.. "

    ''' <summary> 対象クラスにおける関連データの基本パラメータのセットを、新規時処理用に供給する（親データ作成時に、親データから呼ばれる） </summary>
    ''' <param name="ParentData">キー情報をセット済みのインスタンス（各プロパティに目的の値がはいっている）</param>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        ' DirectCast throws InvalidCastException unless the parent is, or derives from,
        ' Abstractデータ_提供サービス計画書_基本情報v5. A Nothing parent passes the cast but fails at the first
        ' member read.
        Dim pData As Abstractデータ_提供サービス計画書_基本情報v5 = DirectCast(ParentData, Abstractデータ_提供サービス計画書_基本情報v5)
        With pData
            Me.サービス区分 = .サービス区分
            ' The parent's primary key becomes this record's foreign key, which ties the two rows.
            Me.FK_計画基準 = .PK_計画基準
            Me.計画書番号 = .計画書番号
            Me.FK_利用者 = .FK_利用者
            Me.利用者_氏名 = .利用者_氏名
        End With

    End Sub
#End Region


End Class
