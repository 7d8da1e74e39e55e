''' <summary>
''' Holds one treatment-content row of a visit-nursing plan: the treatment, its supplies and the
''' amount needed, plus user and plan-base foreign keys, a plan number and a primary key. The
''' constructor fills the update key, the three texts and the key. ToString joins them into one
''' labelled line, and the shared _TBL名 gives the table name.
''' </summary>
Public Class cデータ_提供サービス計画書_訪問看護計画書_処置の内容
    Inherits cデータ_基本
    Public pNo As Integer
    Public PK_処置の内容 As Integer     'Numeric (0)
    Public p処置の内容 As String        'Text (40)
    Public p衛生材料等 As String        'Text (40)
    Public p必要量 As String        'Text (40)
    Public FK_利用者 As String        'Text (10)
    Public FK_計画基準 As Integer     'Numeric (0)
    Public 計画書番号 As Integer     'Numeric (0)

    Public Overrides Function ToString() As String
        Dim sRet As String = ""
        ' Format with "00" pads to at least two digits, so key 7 shows as "07" and 123 stays
        ' "123".
        sRet &= "項番(PKキー)：" & Format(PK_処置の内容, "00")
        ' Each text field goes through Mid_半角文字数指定 with width 40 and True.
        sRet &= " 処置の内容：" & fc.s文字関係.Mid_半角文字数指定(Me.p処置の内容, 40, True)
        sRet &= " 衛生材料等：" & fc.s文字関係.Mid_半角文字数指定(Me.p衛生材料等, 40, True)
        sRet &= " 必要量：" & fc.s文字関係.Mid_半角文字数指定(Me.p必要量, 40, True)
        Return sRet
    End Function

    ''' <summary>
    ''' Starts False, so a new instance counts as new until a caller sets _IsUpdate to True.
    ''' </summary>
    Dim mIsUpdate As Boolean = False
    Public Property _IsUpdate() As Boolean '既存か新しいか
        Get
            Return mIsUpdate
        End Get
        Set(ByVal Value As Boolean)
            mIsUpdate = Value
        End Set
    End Property


    ''' <summary>
    ''' pNo, FK_利用者, FK_計画基準 and 計画書番号 are not set here; they keep 0 or Nothing until assigned.
    ''' </summary>
    Public Sub New(ByVal i更新キー As String, _
               ByVal i処置の内容 As String, _
               ByVal i衛生材料等 As String, _
               ByVal i必要量 As String, _
               ByVal iKey As Integer)
        Me.更新キー = i更新キー
        p処置の内容 = i処置の内容
        p衛生材料等 = i衛生材料等
        p必要量 = i必要量
        PK_処置の内容 = iKey
    End Sub

    Public Overloads Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Shared ReadOnly Property _TBL名() As String
        Get
            Return "T_サービス計画_提供_訪問看護計画書_処置の内容"
        End Get
    End Property

End Class
