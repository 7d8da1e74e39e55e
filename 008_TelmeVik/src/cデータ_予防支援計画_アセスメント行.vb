''' <summary>
''' Three row classes below follow one pattern: each derives from cデータ_基本, implements Iデータ_複数行入力クラス,
''' gives the base constructor its own table name, and passes the six shared key fields plus its own
''' detail-number field to ModifyList. The detail number also serves as the interface's display sort
''' number, so reordering rows through 表示用ソート番号 rewrites that number.
''' </summary>
Public Class cデータ_予防支援計画_アセスメント行
    Inherits cデータ_基本
    Implements Iデータ_複数行入力クラス


    ''' <summary>
    ''' Object.GetType cannot be overridden, so this returns the runtime type of the instance, which
    ''' is cデータ_予防支援計画_アセスメント行 for a plain instance of this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return MyClass.GetType()
    End Function


    Public Sub New()
        ' Nothing is passed for itemList, so what happens with an absent list is left to the base
        ' constructor; only the table name is fixed here.
        Me.New(Nothing, "T_サービス計画_予防_支援計画表02_詳細_アセスメント")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ' Each string matches the name of a public field declared below; the first six are the
        ' same in all three classes and the seventh is this class's own detail number.
        MyBase.ModifyList("FK_計画_基準")
        MyBase.ModifyList("FK_利用者")
        MyBase.ModifyList("姓名")

        MyBase.ModifyList("計画書番号")
        MyBase.ModifyList("計画変更日")
        MyBase.ModifyList("基本_詳細番号")
        MyBase.ModifyList("アセスメント_詳細番号")
    End Sub

    Public FK_計画_基準 As Integer
    Public 計画書番号 As Integer
    Public 計画変更日 As Date
    Public FK_利用者 As String
    Public 姓名 As String
    Public 基本_詳細番号 As Integer

    Public アセスメント_詳細番号 As Integer
    Public アセスメント題名 As String
    Public アセスメント As String
    Public 意欲意向 As String

    Public 課題_有無 As String
    Public 課題 As String


    '○interfaceのプロパティを実装
    ' 表示用ソート番号プロパティ
    Public Property 表示用ソート番号() As Integer Implements Iデータ_複数行入力クラス.表示用ソート番号
        Get
            ' Getter and setter share one field, so setting a sort order of 3 leaves アセスメント_詳細番号
            ' equal to 3.
            Return アセスメント_詳細番号
        End Get
        Set(ByVal Value As Integer)
            アセスメント_詳細番号 = Value
        End Set
    End Property

End Class

''' <summary>
''' Same layout as the assessment row; only the table name, the detail-number field and the fields
''' 支援ポイント through 期間 differ.
''' </summary>
Public Class cデータ_予防支援計画_ポイント行
    Inherits cデータ_基本
    Implements Iデータ_複数行入力クラス


    Public Overrides Function GetDataClassType() As System.Type
        Return MyClass.GetType()
    End Function


    Public Sub New()
        Me.New(Nothing, "T_サービス計画_予防_支援計画表03_詳細_ポイント")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        MyBase.ModifyList("FK_計画_基準")
        MyBase.ModifyList("FK_利用者")
        MyBase.ModifyList("姓名")

        MyBase.ModifyList("計画書番号")
        MyBase.ModifyList("計画変更日")
        MyBase.ModifyList("基本_詳細番号")
        MyBase.ModifyList("ポイント_詳細番号")
    End Sub

    Public FK_計画_基準 As Integer
    Public 計画書番号 As Integer
    Public 計画変更日 As Date
    Public FK_利用者 As String
    Public 姓名 As String
    Public 基本_詳細番号 As Integer

    Public ポイント_詳細番号 As Integer
    Public 支援ポイント As String
    Public インフォーマル As String
    Public 介護保険 As String
    Public サービス種別 As String
    Public 事業所 As String
    Public 期間 As String


    '○interfaceのプロパティを実装
    ' 表示用ソート番号プロパティ
    Public Property 表示用ソート番号() As Integer Implements Iデータ_複数行入力クラス.表示用ソート番号
        Get
            Return ポイント_詳細番号
        End Get
        Set(ByVal Value As Integer)
            ポイント_詳細番号 = Value
        End Set
    End Property

End Class


''' <summary>
''' Same layout again; 課題 here is a field of this row and is separate from the 課題 field of the
''' assessment row.
''' </summary>
Public Class cデータ_予防支援計画_目標行
    Inherits cデータ_基本
    Implements Iデータ_複数行入力クラス


    Public Overrides Function GetDataClassType() As System.Type
        Return MyClass.GetType()
    End Function


    Public Sub New()
        Me.New(Nothing, "T_サービス計画_予防_支援計画表04_詳細_目標")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        MyBase.ModifyList("FK_計画_基準")
        MyBase.ModifyList("FK_利用者")
        MyBase.ModifyList("姓名")

        MyBase.ModifyList("計画書番号")
        MyBase.ModifyList("計画変更日")
        MyBase.ModifyList("基本_詳細番号")
        MyBase.ModifyList("目標_詳細番号")
    End Sub

    Public FK_計画_基準 As Integer
    Public 計画書番号 As Integer
    Public 計画変更日 As Date
    Public FK_利用者 As String
    Public 姓名 As String
    Public 基本_詳細番号 As Integer

    Public 目標_詳細番号 As Integer
    Public 課題 As String
    Public 具体策 As String
    Public 意向 As String
    Public 目標 As String


    '○interfaceのプロパティを実装
    ' 表示用ソート番号プロパティ
    Public Property 表示用ソート番号() As Integer Implements Iデータ_複数行入力クラス.表示用ソート番号
        Get
            ' The sort number reads and writes 目標_詳細番号 directly, with no range check.
            Return 目標_詳細番号
        End Get
        Set(ByVal Value As Integer)
            目標_詳細番号 = Value
        End Set
    End Property

End Class
