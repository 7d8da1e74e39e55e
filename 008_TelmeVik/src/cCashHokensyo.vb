' Extends the viewer's insurance-certificate cache record with several additions: period dates
' chosen from among the stored dates, a dementia-level test, a one-line debug summary and a
' converter from the viewer's own record. kaisiBi and syuryoBi hold the lookup order. The many
' read-only aliases below forward to them, and those with a flag pass it on. From builds an
' instance of this type by copying the viewer record's public fields.
Imports TelmeVik.fc.s文字関係

Public Class cCashHokensyo
    Inherits _請求viewer.cCashHokensyo
    Public 更新キー As String
    ''' <summary>
    ''' A non-null override date comes ahead of the display and base dates in kaisiBi and syuryoBi.
    ''' The only exception is when the flag asks for the billing period and the base date is set.
    ''' From leaves these fields at their defaults.
    ''' </summary>
    Public 保険者番号が異なるときの_認定の有効期間_開始日 As Date
    Public 保険者番号が異なるときの_認定の有効期間_終了日 As Date


    ''' <summary>
    ''' Shadows hides the base property only for references typed as this class, so code holding a
    ''' _請求viewer.cCashHokensyo reference reads the base value directly. The setter writes only the
    ''' base value, so a later Get can still return an override or display date.
    ''' </summary>
    Public Shadows Property kaisiBi(Optional ByVal is内部の請求用期間を使用する As Boolean = False) As Date
        Get
            If is内部の請求用期間を使用する Then
                ' With the flag set, a non-null base date wins outright. Otherwise the order is
                ' override date, then hyojiKaisiBi, then the base date even when it is null.
                If Not mAdo.isNullDate(MyBase.kaisiBi) Then Return MyBase.kaisiBi
            End If
            If Not mAdo.isNullDate(保険者番号が異なるときの_認定の有効期間_開始日) Then
                Return 保険者番号が異なるときの_認定の有効期間_開始日
            Else
                If Not mAdo.isNullDate(hyojiKaisiBi) Then
                    Return hyojiKaisiBi
                Else
                    Return MyBase.kaisiBi
                End If
            End If
        End Get
        Set(ByVal value As Date)
            MyBase.kaisiBi = value
        End Set
    End Property
    ''' <summary>
    ''' Uses the same lookup order as kaisiBi, applied to the end dates.
    ''' </summary>
    Public Shadows Property syuryoBi(Optional ByVal is内部の請求用期間を使用する As Boolean = False) As Date
        Get
            If is内部の請求用期間を使用する Then
                If Not mAdo.isNullDate(MyBase.syuryoBi) Then Return MyBase.syuryoBi
            End If
            If Not mAdo.isNullDate(保険者番号が異なるときの_認定の有効期間_終了日) Then
                Return 保険者番号が異なるときの_認定の有効期間_終了日
            Else
                If Not mAdo.isNullDate(hyojiSyuryoBi) Then
                    Return hyojiSyuryoBi
                Else
                    Return MyBase.syuryoBi
                End If
            End If
        End Get
        Set(ByVal value As Date)
            MyBase.syuryoBi = value
        End Set
    End Property
    Public ReadOnly Property Is認知症() As Boolean
        Get
            ' Returns True only for values other than "", "不明", "自立" and "Ⅰ" whose first character
            ' is not "Ⅱ". For example, "Ⅱb" gives False, while "Ⅲa" and "M" give True. The empty
            ' Case bodies fall through to Return False.
            Select Case Me.認知症
                Case "", "不明", "自立"
                Case "Ⅰ"
                Case Else
                    If Mid(Me.認知症, 1, 1) = "Ⅱ" Then
                    Else
                        Return True
                    End If
            End Select
            Return False
        End Get
    End Property
    Public ReadOnly Property aDebug As String
        Get
            Dim rVal As String = ""
            Dim aLink As String = ""
            ' The link part is the text before the first "_" of PK_Hokensyo, so "12_A" gives "12".
            ' With no "_", or with one at the very start, the link part is empty.
            If InStr(PK_Hokensyo, "_") > 1 Then
                aLink = Mid(PK_Hokensyo, 1, InStr(PK_Hokensyo, "_") - 1)
            Else
                aLink = ""
            End If
            rVal = aLink & " " & HokensyaNo & ":" & HihoNo
            ' The dates come from kaisiBi and syuryoBi called without the flag, so they follow the
            ' unflagged lookup order.
            rVal &= " 有効期間：" & fc.d日付関係.__和暦YMD_MyDate内部用(kaisiBi, "") & "～" & fc.d日付関係.__和暦YMD_MyDate内部用(syuryoBi, "")
            rVal &= " 区分:" & Me.Yokaigodo
            rVal &= " 支援事:" & SiteiJigyosyoNo43_Jno & " " & fc.d日付関係.__和暦YMD_MyDate内部用(SiteiJigyosyoNo43_KaisiBi, "")
            Return rVal
        End Get
    End Property
    Public 認知症 As String = ""
    ''' <summary>The period's start as kaisiBi gives it, for callers that index the certificate itself.</summary>
    Default Public ReadOnly Property 期間開始(ByVal is内部の請求用期間を使用する As Boolean) As Date
        Get
            Return kaisiBi(is内部の請求用期間を使用する)
        End Get
    End Property
    ' Other names the screens use for the period's start (kaisiBi) and end (syuryoBi).
    Public ReadOnly Property 始期 As Date
        Get
            ' Parameterless aliases call kaisiBi without the flag, so they never let the internal
            ' billing start take precedence over the override and display dates.
            Return kaisiBi
        End Get
    End Property
    Public ReadOnly Property 開始日 As Date
        Get
            Return kaisiBi
        End Get
    End Property
    Public ReadOnly Property 認定有効期間_開始日 As Date
        Get
            Return kaisiBi
        End Get
    End Property
    Public ReadOnly Property yukouKaisiBi As Date
        Get
            Return kaisiBi
        End Get
    End Property
    Public ReadOnly Property HokenKikanFrom As Date
        Get
            Return kaisiBi
        End Get
    End Property
    Public ReadOnly Property hihoAF開始日 As Date
        Get
            Return kaisiBi
        End Get
    End Property
    Public ReadOnly Property 開始年月日(Optional ByVal is内部の請求用期間を使用する As Boolean = False) As Date
        Get
            ' Aliases that take the optional flag forward it, so passing True prefers the base
            ' billing start whenever it is set.
            Return kaisiBi(is内部の請求用期間を使用する)
        End Get
    End Property
    Public ReadOnly Property Fr_from(Optional ByVal is内部の請求用期間を使用する As Boolean = False) As Date
        Get
            Return kaisiBi(is内部の請求用期間を使用する)
        End Get
    End Property
    Public ReadOnly Property ShutokuBi(Optional ByVal is内部の請求用期間を使用する As Boolean = False) As Date
        Get
            Return kaisiBi(is内部の請求用期間を使用する)
        End Get
    End Property
    Public ReadOnly Property Start_Date(Optional ByVal is内部の請求用期間を使用する As Boolean = False) As Date
        Get
            Return kaisiBi(is内部の請求用期間を使用する)
        End Get
    End Property
    Public ReadOnly Property Limited(Optional ByVal is内部の請求用期間を使用する As Boolean = False) As Date
        Get
            Return kaisiBi(is内部の請求用期間を使用する)
        End Get
    End Property
    Public ReadOnly Property ninteiBi_from(Optional ByVal is内部の請求用期間を使用する As Boolean = False) As Date
        Get
            Return kaisiBi(is内部の請求用期間を使用する)
        End Get
    End Property
    Public ReadOnly Property 適用開始日V2(Optional ByVal is内部の請求用期間を使用する As Boolean = False) As Date
        Get
            Return kaisiBi(is内部の請求用期間を使用する)
        End Get
    End Property
    Public ReadOnly Property 適用終了日V2(Optional ByVal is内部の請求用期間を使用する As Boolean = False) As Date
        Get
            Return syuryoBi(is内部の請求用期間を使用する)
        End Get
    End Property
    Public ReadOnly Property 終了日Min As Date
        Get
            Return syuryoBi
        End Get
    End Property
    Public ReadOnly Property 認定有効期間_終了日 As Date
        Get
            Return syuryoBi
        End Get
    End Property
    ''' <summary>The certificate itself, read through its 適用開始日V2 / 適用終了日V2.</summary>
    Public ReadOnly Property HihokensyaKihonInfoV2 As cCashHokensyo
        Get
            Return Me
        End Get
    End Property
    ''' <summary>The certificate the viewer's client cache picked, as 008's type (every field of the viewer's copy).</summary>
    Friend Shared Function From(ByVal v As _請求viewer.cCashHokensyo) As cCashHokensyo
        If v Is Nothing Then Return Nothing
        Dim h As New cCashHokensyo
        ' GetFields without binding flags returns only public fields, so private state of the
        ' viewer record and the fields declared in this class are not carried over. Reference-type
        ' fields end up pointing at the same objects as in v.
        For Each f In GetType(_請求viewer.cCashHokensyo).GetFields()
            f.SetValue(h, f.GetValue(v))
        Next
        Return h
    End Function
End Class
