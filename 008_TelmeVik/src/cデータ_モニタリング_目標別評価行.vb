' Holds one per-goal evaluation row of a monitoring record as public fields and turns them into
' print-ready text. The parameterless constructor binds the row to a fixed table name with no item
' list. The other constructor passes both to the base class, then calls ModifyList for five key
' and user fields. Read-only p_ properties rewrap the free text through m印刷処理.MakeSentence at
' fixed widths and turn the digit-coded status fields into circle marks.
Option Explicit On
Option Strict On
Imports System.Collections.Generic
Imports Microsoft.VisualBasic

Public Class cデータ_モニタリング_目標別評価行
    Inherits cデータ_基本
    Implements Iデータ_複数行入力クラス

    Public FK_計画_基準 As Integer
    Public 基本_詳細番号 As Integer
    Public 評価_詳細番号 As Integer
    Public FK_利用者 As String
    Public 姓名 As String
    Public 課題_見出し As String
    Public 課題 As String
    Public 評価内容 As String
    Public 達成状況 As String
    Public 今後の対応 As String
    Public 所見 As String


    Public Overrides Function GetDataClassType() As System.Type
        '継承先のタイプを返す
        Return Me.GetType
    End Function


    Public Sub New()
        MyClass.New(Nothing, "T_サービス計画_居宅_モニタリング評価_03評価詳細")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ModifyList("FK_計画_基準")
        ModifyList("FK_利用者")
        ModifyList("姓名")
        ModifyList("基本_詳細番号")
        ModifyList("評価_詳細番号")


    End Sub

#Region "changeメソッド"

    ''' <summary>
    ''' The interface's sort number reads and writes 評価_詳細番号 directly, so setting it changes the
    ''' stored detail number.
    ''' </summary>
    Public Property 表示用ソート番号() As Integer Implements Iデータ_複数行入力クラス.表示用ソート番号
        Get
            Return 評価_詳細番号
        End Get
        Set(ByVal value As Integer)
            評価_詳細番号 = value
        End Set
    End Property


#End Region

    Public ReadOnly Property p_課題() As String
        Get
            Dim s As String = 課題_見出し & vbCrLf & 課題
            ' Heading and body are joined with a line break, split by MakeSentence at width 14,
            ' then rejoined from index 1 for Length-1 elements, which drops only the first
            ' element.
            Return String.Join(vbCrLf, m印刷処理.MakeSentence(s, 14), 1, m印刷処理.MakeSentence(s, 14).Length - 1)
        End Get
    End Property

    Public ReadOnly Property p_長期短期目標() As String
        Get
            ' Same scheme at width 16.
            Return String.Join(vbCrLf, m印刷処理.MakeSentence(評価内容, 16), 1, m印刷処理.MakeSentence(評価内容, 16).Length - 1)
        End Get
    End Property

    Public ReadOnly Property p_所見() As String
        Get
            ' Same scheme at width 22.
            Return String.Join(vbCrLf, m印刷処理.MakeSentence(所見, 22), 1, m印刷処理.MakeSentence(所見, 22).Length - 1)
        End Get
    End Property
    Public ReadOnly Property p_達成状況_1() As String
        Get
            ' InStr returns a 1-based position or 0, so a value such as "13" marks choices 1 and
            ' 3, while an empty or Nothing value gives no mark.
            Return CType(IIf(InStr(達成状況, "1") > 0, "○", ""), String)
        End Get
    End Property
    Public ReadOnly Property p_達成状況_2() As String
        Get
            Return CType(IIf(InStr(達成状況, "2") > 0, "○", ""), String)
        End Get
    End Property
    Public ReadOnly Property p_達成状況_3() As String
        Get
            Return CType(IIf(InStr(達成状況, "3") > 0, "○", ""), String)
        End Get
    End Property
    Public ReadOnly Property p_達成状況_4() As String
        Get
            Return CType(IIf(InStr(達成状況, "4") > 0, "○", ""), String)
        End Get
    End Property
    Public ReadOnly Property p_達成状況_5() As String
        Get
            Return CType(IIf(InStr(達成状況, "5") > 0, "○", ""), String)
        End Get
    End Property

    Public ReadOnly Property p_今後の対応_1() As String
        Get
            ' Same digit check as 達成状況, over four choices.
            Return CType(IIf(InStr(今後の対応, "1") > 0, "○", ""), String)
        End Get
    End Property
    Public ReadOnly Property p_今後の対応_2() As String
        Get
            Return CType(IIf(InStr(今後の対応, "2") > 0, "○", ""), String)
        End Get
    End Property
    Public ReadOnly Property p_今後の対応_3() As String
        Get
            Return CType(IIf(InStr(今後の対応, "3") > 0, "○", ""), String)
        End Get
    End Property
    Public ReadOnly Property p_今後の対応_4() As String
        Get
            Return CType(IIf(InStr(今後の対応, "4") > 0, "○", ""), String)
        End Get
    End Property

End Class
