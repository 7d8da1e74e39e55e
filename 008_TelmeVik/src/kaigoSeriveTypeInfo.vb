' Builds records that pair each service type with a full name and a short name, and returns them
' one at a time or as filtered lists. Most records sit in a shared dictionary that is built on
' first use and then cached. Which 小規模多-related entries it holds depends on two fc flags as they
' read at that moment. getサービス種類情報 answers three types directly and falls back to a 非選択 record
' with empty names. The list builder filters the dictionary through a lookup on mCashManager plus
' flag-dependent numeric ranges, while each record's サービス種類 getter remaps some codes when a record
' is read.
Option Strict On
Option Explicit On
Imports System.Collections.Generic

Public Class KaigoSeriveTypeInfos
    Private Shared _dictKaigoSeriveTypeInfoByServiceNo As Dictionary(Of en.サービス種類, KaigoSeriveTypeInfo)
    ''' <summary>
    ''' The dictionary is built only once and kept for the life of the process, so later changes to
    ''' the fc flags do not change its entries.
    ''' </summary>
    Private Shared ReadOnly property dictKaigoSeriveTypeInfoByServiceNo() As Dictionary(Of en.サービス種類, KaigoSeriveTypeInfo)
        Get
            If _dictKaigoSeriveTypeInfoByServiceNo Is Nothing Then _
                _dictKaigoSeriveTypeInfoByServiceNo = createKaigoSeriveTypeInfos()
            Return _dictKaigoSeriveTypeInfoByServiceNo
        End Get
    End Property

    '高齢者住宅の場合の仮想サービス種類番号
    Public Const 高齢者住宅版_仮想サービス種類番号 As Integer = 5
    Public Const 高齢者住宅版_システム内名称 As String = "高齢者住宅"

    Public Shared Function makeKaigoSeriveTypeInfo小規模多機能() As KaigoSeriveTypeInfo
        Return New KaigoSeriveTypeInfo(en.サービス種類.小規模多, "小規模多機能", "小規模多機能")
    End Function

    Public Shared Function makeKaigoSeriveTypeInfo複合型サービス() As KaigoSeriveTypeInfo
        Return New KaigoSeriveTypeInfo(en.サービス種類.複合型サービス, "複合型サービス", "複合型サービス")
    End Function

    ''' <summary>
    ''' Checks the three directly built types before the dictionary, so those records are created
    ''' fresh on every call. The method never returns Nothing: unknown types get a 非選択 record whose
    ''' names are empty.
    ''' </summary>
    Public Shared Function getサービス種類情報(argサービス種類 As en.サービス種類) As KaigoSeriveTypeInfo
        Dim ret As KaigoSeriveTypeInfo = Nothing
        If (argサービス種類 = en.サービス種類.高齢者住宅) Then
            ret = New KaigoSeriveTypeInfo(en.サービス種類.高齢者住宅, 高齢者住宅版_システム内名称, 高齢者住宅版_システム内名称)
            Return ret
        End If
        If (argサービス種類 = en.サービス種類.小規模多) Then
            ret = makeKaigoSeriveTypeInfo小規模多機能()
            Return ret
        End If
        If (argサービス種類 = en.サービス種類.複合型サービス) Then
            ret = makeKaigoSeriveTypeInfo複合型サービス()
            Return ret
        End If
        ' On a miss TryGetValue leaves ret as Nothing, which the next line replaces.
        If dictKaigoSeriveTypeInfoByServiceNo.TryGetValue(argサービス種類, ret) Then Return ret
        ret = New KaigoSeriveTypeInfo(en.サービス種類.非選択, "", "")
        Return ret
    End Function

    ''' <summary>
    ''' Entries are added in a fixed order, and Add would throw on a repeated key. The branches
    ''' below are exclusive, so each key is added once.
    ''' </summary>
    Private Shared Function createKaigoSeriveTypeInfos() As Dictionary(Of en.サービス種類, KaigoSeriveTypeInfo)
        Dim ret As New Dictionary(Of en.サービス種類, KaigoSeriveTypeInfo)
        ret.Add(en.サービス種類.居宅介護支援, New KaigoSeriveTypeInfo(en.サービス種類.居宅介護支援, "居宅介護支援", "居宅介護支援"))
        ret.Add(en.サービス種類.訪問介護, New KaigoSeriveTypeInfo(en.サービス種類.訪問介護, "訪問介護", "訪問介護"))
        ret.Add(en.サービス種類.訪問入浴, New KaigoSeriveTypeInfo(en.サービス種類.訪問入浴, "訪問入浴介護", "訪問入浴"))
        ret.Add(en.サービス種類.訪問看護, New KaigoSeriveTypeInfo(en.サービス種類.訪問看護, "訪問看護", "訪問看護"))
        ret.Add(en.サービス種類.訪問リハ, New KaigoSeriveTypeInfo(en.サービス種類.訪問リハ, "訪問リハビリ", "訪問リハ"))
        ret.Add(en.サービス種類.通所介護, New KaigoSeriveTypeInfo(en.サービス種類.通所介護, "通所介護", "通所介護"))
        ret.Add(en.サービス種類.通所リハ, New KaigoSeriveTypeInfo(en.サービス種類.通所リハ, "通所リハビリ", "通所リハ"))
        ret.Add(en.サービス種類.福祉用具, New KaigoSeriveTypeInfo(en.サービス種類.福祉用具, "福祉用具貸与", "福祉用具"))
        ret.Add(en.サービス種類.短期生活, New KaigoSeriveTypeInfo(en.サービス種類.短期生活, "短期生活", "短期生活"))
        ret.Add(en.サービス種類.短期老健, New KaigoSeriveTypeInfo(en.サービス種類.短期老健, "短期老健", "短期老健"))
        ret.Add(en.サービス種類.療養指導, New KaigoSeriveTypeInfo(en.サービス種類.療養指導, "居宅療養管理指導", "居宅療養管理"))
        ret.Add(en.サービス種類.夜間訪問, New KaigoSeriveTypeInfo(en.サービス種類.夜間訪問, "夜間対応型訪問介護", "夜間訪問介護"))
        ret.Add(en.サービス種類.認知通所, New KaigoSeriveTypeInfo(en.サービス種類.認知通所, "認知症対応型通所介護", "認知通所介護"))
        ' With both flags set there are four 複 entries, including 訪問看護. With only the first flag
        ' there are three 小 entries. Otherwise only a single 小規模多 entry is added, even if the
        ' second flag alone is set.
        If (fc.Is小規模多機能版_認証済み) Then
            If (fc.Is複合型サービス版_認証済み) Then
                ret.Add(en.サービス種類.小規模多_訪問, New KaigoSeriveTypeInfo(en.サービス種類.小規模多_訪問, "複合型サービス（訪問介護）", "複（訪問介護）"))
                ret.Add(en.サービス種類.複合型サービス_訪問看護, New KaigoSeriveTypeInfo(en.サービス種類.複合型サービス_訪問看護, "複合型サービス（訪問看護）", "複（訪問看護）"))
                ret.Add(en.サービス種類.小規模多_通い, New KaigoSeriveTypeInfo(en.サービス種類.小規模多_通い, "複合型サービス（通い）", "複（通い）"))
                ret.Add(en.サービス種類.小規模多_宿泊, New KaigoSeriveTypeInfo(en.サービス種類.小規模多_宿泊, "複合型サービス（宿泊）", "複（宿泊）"))
            Else
                ret.Add(en.サービス種類.小規模多_訪問, New KaigoSeriveTypeInfo(en.サービス種類.小規模多_訪問, "小規模多機能（訪問）", "小（訪問）"))
                ret.Add(en.サービス種類.小規模多_通い, New KaigoSeriveTypeInfo(en.サービス種類.小規模多_通い, "小規模多機能（通い）", "小（通い）"))
                ret.Add(en.サービス種類.小規模多_宿泊, New KaigoSeriveTypeInfo(en.サービス種類.小規模多_宿泊, "小規模多機能（宿泊）", "小（宿泊）"))
            End If
        Else
            ret.Add(en.サービス種類.小規模多, makeKaigoSeriveTypeInfo小規模多機能())
        End If
        ret.Add(en.サービス種類.定期巡回, New KaigoSeriveTypeInfo(en.サービス種類.定期巡回, "定期巡回・随時対応型訪問介護看護", "定期巡回・随時"))
        Return ret
    End Function


    ''' <summary>
    ''' Each entry's type is read through the remapping getter, so the lookup key and range checks
    ''' use the remapped value, not the stored one.
    ''' </summary>
    Public Shared Function getサービス種類情報ListOfFC提供サービス有(ByVal Is居宅介護支援含む As Boolean) As List(Of KaigoSeriveTypeInfo)
        Dim ret As New List(Of KaigoSeriveTypeInfo)
        For Each kvp As KeyValuePair(Of en.サービス種類, KaigoSeriveTypeInfo) In dictKaigoSeriveTypeInfoByServiceNo
            ' 居宅介護支援 is dropped unless the caller asks for it, before any lookup is made.
            If kvp.Value.サービス種類 = en.サービス種類.居宅介護支援 AndAlso _
                Is居宅介護支援含む = False Then Continue For
            ' An entry is included when the lookup for its integer code returns a non-empty
            ' string. Otherwise the flag ranges below decide.
            If mCashManager.認証適用後のサービス種類別自社FK_事業所List(CInt(kvp.Value.サービス種類)) <> "" Then
                ret.Add(kvp.Value)
            Else
                If fc.Is複合型サービス版_認証済み Then
                    ' With the second flag, codes 6 to 9 inclusive are kept. With only the first
                    ' flag, the range below stops at 8.
                    If CInt(kvp.Value.サービス種類) >= 6 AndAlso CInt(kvp.Value.サービス種類) <= 9 Then
                        ret.Add(kvp.Value)
                    End If
                Else
                    If fc.Is小規模多機能版_認証済み AndAlso CInt(kvp.Value.サービス種類) >= 6 AndAlso CInt(kvp.Value.サービス種類) <= 8 Then
                        ret.Add(kvp.Value)
                    End If
                End If
            End If
        Next
        Return ret
    End Function

    ''' <summary>
    ''' When the first flag is off, the argument is returned unchanged. When it is on, the argument
    ''' is ignored and the code of 複合型サービス or 小規模多 is returned as text.
    ''' </summary>
    Public Shared Function get介護サービス種類番号_内部サービス番号から取得(ByVal argサービス種類番号 As String) As String
        Dim service As en.サービス種類
        If (fc.Is小規模多機能版_認証済み) Then
            If (fc.Is複合型サービス版_認証済み) Then
                service = en.サービス種類.複合型サービス
            Else
                service = en.サービス種類.小規模多
            End If
        Else
            Return argサービス種類番号
        End If
        Return CInt(service).ToString
    End Function

    ''' <summary>
    ''' With the first flag set, the argument is ignored and a fixed record is returned. Otherwise
    ''' the call falls through to the general lookup.
    ''' </summary>
    Public Shared Function getサービス種類情報_小規模多機能_複合型用(argサービス種類 As en.サービス種類) As KaigoSeriveTypeInfo
        If (fc.Is小規模多機能版_認証済み) Then
            If (fc.Is複合型サービス版_認証済み) Then
                Return makeKaigoSeriveTypeInfo複合型サービス()
            Else
                Return makeKaigoSeriveTypeInfo小規模多機能()
            End If
        Else
            Return getサービス種類情報(argサービス種類)
        End If

    End Function
End Class

Public Class KaigoSeriveTypeInfo
    Private _サービス種類 As en.サービス種類
    Private _名称 As String
    Private _短縮名称 As String

    ''' <summary>
    ''' When the second flag is set, a stored 小規模多 or 75 reads as 複合型サービス. Every other stored value
    ''' is returned as is.
    ''' </summary>
    Public ReadOnly Property サービス種類() As en.サービス種類
        Get
            If (fc.Is複合型サービス版_認証済み) Then
                If (en.サービス種類.小規模多 = _サービス種類 OrElse _
                    CType(75, en.サービス種類) = _サービス種類) Then
                    Return en.サービス種類.複合型サービス
                End If
            End If
            Return _サービス種類
        End Get
    End Property

    Public ReadOnly Property 名称() As String
        Get
            Return _名称
        End Get
    End Property

    Public ReadOnly Property 短縮名称() As String
        Get
            Return _短縮名称
        End Get
    End Property

    ''' <summary>
    ''' The range test uses the remapped code, but the fallback prefix uses the stored code. For
    ''' example, a record whose code reads as 7 with the second flag off gives the 小規模多 number, a
    ''' dot, then its own name.
    ''' </summary>
    Public ReadOnly Property getサービス種類と名称() As String
        Get
            If CInt(Me.サービス種類) >= 6 AndAlso CInt(Me.サービス種類) <= 9 Then
                If fc.Is複合型サービス版_認証済み Then
                    Return CStr(en.サービス種類.複合型サービス) & "." & _名称
                Else
                    Return CStr(en.サービス種類.小規模多) & "." & _名称
                End If
            Else
                Return CInt(_サービス種類) & "." & _名称
            End If

        End Get
    End Property

    ''' <summary>
    ''' Values are stored without checks, so names may be empty, as in the 非選択 fallback.
    ''' </summary>
    Public Sub New(ByVal argサービス種類 As en.サービス種類, ByVal arg名称 As String, ByVal arg短縮名称 As String)
        _サービス種類 = argサービス種類
        _名称 = arg名称
        _短縮名称 = arg短縮名称
    End Sub


End Class
