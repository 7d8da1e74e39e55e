''' <summary>
''' Holds one problem-and-solution row of a visit-nursing plan: a date, the problem, its solution
''' and an evaluation, plus user and plan-base foreign keys, a plan number and a primary key. The
''' constructor fills the update key, the date, the three texts and the key. ToString joins them
''' into one labelled line, with the date in Japanese-era form.
''' </summary>
Public Class cデータ_提供サービス計画書_訪問看護計画書_問題点解決策
    Inherits cデータ_基本
    Public pNo As Integer
    Public PK_問題点解決策 As Integer     'PK_問題点解決策 Numeric (0)
    Public p日付 As Date            'Date/Time (6)
    Public p問題点 As String        'Text (40)
    Public p解決策 As String        'Text (40)
    Public p評価 As String        'Text (40)
    Public FK_利用者 As String        'Text (10)
    Public FK_計画基準 As Integer     'Numeric (0)
    Public 計画書番号 As Integer     'Numeric (0)

    Public Overrides Function ToString() As String
        Dim sRet As String = ""
        ' With "00", key 5 shows as "05", while 100 stays "100".
        sRet &= "項番(PKキー)：" & Format(PK_問題点解決策, "00")
        ' The date goes through 和暦YMD with False; the three texts below each use width 40 with
        ' True.
        sRet &= " 日付：" & fc.d日付関係.和暦YMD(Me.p日付, False)
        sRet &= " 問題点：" & fc.s文字関係.Mid_半角文字数指定(Me.p問題点, 40, True)
        sRet &= " 解決策：" & fc.s文字関係.Mid_半角文字数指定(Me.p解決策, 40, True)
        sRet &= " 評価：" & fc.s文字関係.Mid_半角文字数指定(Me.p評価, 40, True)
        Return sRet
    End Function

    ''' <summary>
    ''' Starts False, so a freshly built row counts as new until a caller sets _IsUpdate.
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
    ''' pNo, FK_利用者, FK_計画基準 and 計画書番号 stay at 0 or Nothing until assigned elsewhere.
    ''' </summary>
    Public Sub New(ByVal i更新キー As String, _
               ByVal i日付 As Date, _
               ByVal i問題点 As String, _
               ByVal i解決策 As String, _
               ByVal i評価 As String, _
               ByVal iKey As Integer)
        Me.更新キー = i更新キー
        p日付 = i日付
        p問題点 = i問題点
        p解決策 = i解決策
        p評価 = i評価
        PK_問題点解決策 = iKey
    End Sub

    Public Overloads Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
End Class
