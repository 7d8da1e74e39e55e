''' <summary>
''' Holds one row of T_日常業務_入浴記録 as public fields on cデータ_基本. The constructor registers each
''' persisted field name with ModifyList. ToString gives a one-line summary, and Clone copies
''' another instance field by field.
''' </summary>
Public Class cデータ_入浴記録
	Inherits cデータ_基本
	''' <summary>
	''' These shared names match the column strings passed to ModifyList below.
	''' </summary>
	Public Shared ReadOnly Property _Fld_FK_利用者 As String = "FK_利用者"
	Public Shared ReadOnly Property _Fld_対象年月日 As String = "対象年月日"
	Public FK_利用者 As String
	Public 氏名 As String
	Public 設定画面ID As String

	Public 対象年月日 As Date
	Public 時間帯 As String
	Public 入浴時刻 As Date
	Public 入浴方法 As String
	Public 入浴実施 As String
	Public メモ As String

	Public 職員コード As String
	Public 職員名 As String
    Public 連絡メール_グループ名 As String
    Public サービス種類 As String

	''' <summary>
	''' Shadows only hides Object.ToString, so a call through a base-typed or Object reference does
	''' not reach this summary.
	''' </summary>
	Public Shadows Function ToString() As String
        Dim s As String = ""
        s &= 氏名 & "(" & FK_利用者 & ")"
        s &= " サービス種類：" & サービス種類
        ' An empty 時間帯 shows the bath time in parentheses, for example (14:30). Otherwise the slot
        ' is shown in brackets, for example [午後].
        s &= " " & fc.d日付関係.和暦YMD(対象年月日, False) & CStr(IIf("" = 時間帯, " (" & fc.d日付関係.時間HM(入浴時刻, False) & ")", "[" & 時間帯 & "]"))
        s &= " " & 入浴実施
        s &= " " & 入浴方法
        Return s
    End Function

    Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        MyBase.ModifyList("サービス種類")
        MyBase.ModifyList("FK_利用者")
        MyBase.ModifyList("氏名")
        MyBase.ModifyList("設定画面ID")

        MyBase.ModifyList("対象年月日")
        MyBase.ModifyList("時間帯")
        MyBase.ModifyList("入浴時刻")
        MyBase.ModifyList("入浴方法")
        MyBase.ModifyList("入浴実施")
        MyBase.ModifyList("メモ")

        MyBase.ModifyList("職員コード")
        MyBase.ModifyList("職員名")
        MyBase.ModifyList("連絡メール_グループ名")
    End Sub
    Public Sub New()
        ' The parameterless form uses T_日常業務_入浴記録 with no item list.
        Me.New(Nothing, "T_日常業務_入浴記録")
    End Sub
    ''' <summary>
    ''' データをコピーする
    ''' </summary>
    ''' <param name="iOrgデータ">コピー元のデータ</param>
    Public Sub Clone(ByVal iOrgデータ As cデータ_入浴記録)
        Dim fld As System.Reflection.FieldInfo
        ' Reflection copies the public fields that cデータ_入浴記録 exposes. Fields added by subclasses
        ' are not copied, and reference values are shared rather than duplicated.
        For Each fld In GetType(cデータ_入浴記録).GetFields()
            fld.SetValue(Me, fld.GetValue(iOrgデータ))
        Next

        更新キー = iOrgデータ.更新キー
    End Sub
End Class
