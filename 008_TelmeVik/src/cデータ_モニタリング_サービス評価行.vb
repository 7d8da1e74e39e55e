' Holds one row of a monitoring service-evaluation grid, stored by default in table
' "T_サービス計画_居宅_モニタリング評価_02サービス詳細". The constructor passes the key and owner column names to
' ModifyList. サービス_詳細番号 doubles as the display sort number through the multi-row interface. The p_
' properties turn the stored text into "○" marks and wrapped remarks for print columns.
Partial Public Class cデータ_モニタリング_サービス評価行
    Inherits cデータ_基本
    Implements Iデータ_複数行入力クラス


    Public FK_計画_基準 As Integer
    Public 基本_詳細番号 As Integer
    Public サービス_詳細番号 As Integer
    Public FK_利用者 As String
    Public 姓名 As String

    Public サービス評価項目 As String
    Public 実施状況 As String
    Public 満足度_本人 As String
    Public 満足度_家族 As String
    Public 備考 As String

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_居宅_モニタリング評価_02サービス詳細")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)

        ' ModifyList runs on each key and owner column only after the base constructor has taken
        ' the item list and table name.
        MyBase.New(itemList, tblName)

        Me.ModifyList("FK_計画_基準")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("姓名")

        Me.ModifyList("基本_詳細番号")
        Me.ModifyList("サービス_詳細番号")

    End Sub

    Public Property 表示用ソート番号() As Integer Implements Iデータ_複数行入力クラス.表示用ソート番号
        Get
            Return サービス_詳細番号
        End Get
        Set(ByVal value As Integer)

            サービス_詳細番号 = value
        End Set
    End Property

    Public ReadOnly Property p_サービス評価項目() As String
        Get
            Return Me.サービス評価項目
        End Get
    End Property
    Public ReadOnly Property p_実施状況_1() As String
        Get
            ' The match must be exact: any other text, or Nothing, leaves both 実施状況 columns empty.
            Return IIf(Me.実施状況 = "計画通り", "○", "")
        End Get
    End Property
    Public ReadOnly Property p_実施状況_2() As String
        Get
            Return IIf(Me.実施状況 = "計画通りでない", "○", "")
        End Get
    End Property
    Public ReadOnly Property p_本人満足度_1() As String
        Get
            ' InStr does a substring test, so a value such as "13" marks both level 1 and level 3,
            ' and Nothing marks neither.
            Return IIf(InStr(満足度_本人, "1") > 0, "○", "")
        End Get
    End Property
    Public ReadOnly Property p_本人満足度_2() As String
        Get
            Return IIf(InStr(満足度_本人, "2") > 0, "○", "")
        End Get
    End Property
    Public ReadOnly Property p_本人満足度_3() As String
        Get
            Return IIf(InStr(満足度_本人, "3") > 0, "○", "")
        End Get
    End Property
    Public ReadOnly Property p_家族満足度_1() As String
        Get
            Return IIf(InStr(満足度_家族, "1") > 0, "○", "")
        End Get
    End Property
    Public ReadOnly Property p_家族満足度_2() As String
        Get
            Return IIf(InStr(満足度_家族, "2") > 0, "○", "")
        End Get
    End Property
    Public ReadOnly Property p_家族満足度_3() As String
        Get
            Return IIf(InStr(満足度_家族, "3") > 0, "○", "")
        End Get
    End Property
    Public ReadOnly Property p_備考() As String
        Get
            ' This String.Join overload starts at index 1 with count Length-1, so the first
            ' element returned by MakeSentence is dropped. For example, elements a,b,c give "b"
            ' CRLF "c".
            Return String.Join(vbCrLf,
                               m印刷処理.MakeSentence(Me.備考, 21, vbCrLf, False),
                               1,
                               m印刷処理.MakeSentence(Me.備考, 21, vbCrLf, False).Length - 1)
        End Get
    End Property

End Class
