' Two care-record data classes are defined here, one for the notebook entries filed as "お便りノート"
' and one for the start/end entries filed as "出欠席". Each is tied to a fixed table name and reaches
' the care-record list through Iデータ_ケア記録. Construction passes an optional item list and the table
' name to cデータ_基本, then registers every public field of the runtime type with ModifyList by name.
' After loading, LoadData_直後の処理 normalises the fields, and the interface properties derive list
' text, a midnight sort date, a staff name from mCashManager and a sort number. Showデータtoケア記録行Ctl
' then hands the record itself to the row control.
Option Strict On
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices

Public Class cデータ_おたより帳
    Inherits cデータ_基本
    Implements Iデータ_ケア記録

    Public 対象年月日 As Date
    Public FK_利用者 As String
    Public 氏名 As String
    Public 設定画面ID As String
    Public サービス種類 As String
    Public 内容 As String
    Public 職員コード As String
    Public 職員名 As String

    ''' <summary>
    ''' Shadows hides the base ToString rather than overriding it, so this text is produced only
    ''' when called through a cデータ_おたより帳 reference.
    ''' </summary>
    Public Shadows Function ToString() As String
        Dim ret As String = ""

        ret = ret & 氏名 & "(" & FK_利用者 & ") " & fc.d日付関係.__和暦YMD_MyDate内部用(対象年月日, "") & " サービス：" & サービス種類 & " 画面ID：" & 設定画面ID
        Return ret
    End Function

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Shared ReadOnly Property _TBL名 As String
        Get
            Return "T_日常業務_おたより帳"
        End Get
    End Property

    ''' <summary>
    ''' The parameterless form passes Nothing as the item list, together with this class's own table
    ''' name.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, _TBL名)
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName) '自分のメンバー変数にデータを読み込んでいく
        Dim field As System.Reflection.FieldInfo
        ' Fields are read from the runtime type, so public fields inherited from cデータ_基本 are
        ' registered along with the ones declared here.
        For Each field In GetDataClassType.GetFields
            Me.ModifyList(field.Name)
        Next

    End Sub

    ''' <summary>
    ''' The getter parses the string 設定画面ID with fc.ToInt, and the setter stores en.enumToString's
    ''' text, so the enum value is never held separately.
    ''' </summary>
    Public Property _p設定画面ID() As en.設定画面ID
        Get
            Dim ret As en.設定画面ID = CType(fc.ToInt(設定画面ID, False), en.設定画面ID)
            Return ret
        End Get
        Set(ByVal value As en.設定画面ID)
            設定画面ID = en.enumToString(value, True)
        End Set
    End Property

    Public Overrides Sub LoadData_直後の処理()
        MyBase.LoadData_直後の処理()
        Dim iLen As Integer
        Dim myText, mySql As String
        Dim strArry() As String
        Dim iRowC As Integer

        ' 内容 is decoded first, so the 30-character split below works on the decoded text.
        myText = fc.s文字関係.DecodeChar(内容, True)

        ' Only the pieces at index 1 up to index 4 are kept below, so index 0 of the result is
        ' never used.
        strArry = fc.s文字関係.MakeSentence(myText, 30, vbCrLf, False, True)

        myText = ""
        ' Math.Min caps the text at four pieces. With an array of length 1 or 0 the upper bound
        ' becomes 0 or -1, the loop does not run and 内容 ends up empty.
        For iRowC = 1 To Math.Min(4, strArry.Length - 1)

            If "" <> myText Then
                myText = myText & vbCrLf
            End If

            myText = myText & strArry(iRowC)
        Next

        ' The limit is four 30-character lines plus a two-character vbCrLf each: (30 + 2) * 4 =
        ' 128.
        iLen = (30 + Len(vbCrLf)) * 4
        Do While iLen < Len(myText)
            ' Mid reads the two characters that begin three from the end. When they equal vbCrLf
            ' two characters are dropped, otherwise one, and this repeats until the text is no
            ' longer than 128.
            If Mid(myText, Len(myText) - 2, 2) = vbCrLf Then
                myText = Mid(myText, 1, Len(myText) - 2)
            Else
                myText = Mid(myText, 1, Len(myText) - 1)
            End If
        Loop

        内容 = myText


    End Sub

    Public ReadOnly Property GetDateソート用日付() As Date Implements Iデータ_ケア記録.GetDateソート用日付
        Get
            ' Formatting the date as text and reparsing it with " 00:00" drops any time part, so
            ' every entry of one day gets the same sort date.
            Dim ToDateString As String = fc.d日付関係.西暦YMD_SQL形式111_Slash(対象年月日)
            ToDateString = ToDateString & " 00:00"
            Return CDate(ToDateString)
        End Get
    End Property

    Public ReadOnly Property GetString記録者() As String Implements Iデータ_ケア記録.GetString記録者
        Get
            ' The name is looked up by 職員コード in mCashManager on each read, not taken from the 職員名
            ' field.
            Return mCashManager.Get職員情報(職員コード).氏名
        End Get
    End Property

    Public ReadOnly Property GetString職員情報() As String Implements iデータ_ケア記録.GetString職員情報
        Get
            Return 職員コード
        End Get
    End Property

    Public ReadOnly Property GetString記録日時() As String Implements Iデータ_ケア記録.GetString記録日時
        Get
            Dim strTmp As String = fc.d日付関係.和暦YMD(対象年月日, False) & fc.d日付関係.曜日_カッコつき1文字(対象年月日)
            Return strTmp
        End Get
    End Property

    Public ReadOnly Property GetString内容() As String Implements Iデータ_ケア記録.GetString内容
        Get
            Dim strTmp As String = ""

            strTmp = strTmp & 内容

            Return strTmp
        End Get
    End Property
    Public ReadOnly Property GetString分類() As String Implements Iデータ_ケア記録.GetString分類
        Get
            Return "お便りノート"
        End Get
    End Property
    Public Sub Showデータtoケア記録行Ctl(ByVal Ctl As ケア記録行表示Ctl, ByVal m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
        Ctl.ShowDataToScreen(Me, m検索_職種)
    End Sub
    ''' <summary>
    ''' Returns Nothing, so this record type offers no dialog to callers of the interface.
    ''' </summary>
    Public Function CreateDlgケア記録(ByVal IsNew As Boolean, ByVal 設定画面ID As String) As Form Implements Iデータ_ケア記録.CreateDlgケア記録
        Return Nothing
    End Function

    Public ReadOnly Property GetString職種(ByVal arg検索中の職種 As String) As String
        Get
            ' IIf evaluates both branches, so the staff lookup runs even when a job type is
            ' passed. Only an empty argument returns the looked-up staff member's job type.
            Return CStr(IIf("" = arg検索中の職種, mCashManager.Get職員情報(GetString職員情報).職種(True), arg検索中の職種))
        End Get
    End Property

    Public ReadOnly Property Getサービス種類() As String Implements Iデータ_ケア記録.Getサービス種類
        Get
            Return サービス種類
        End Get
    End Property
    Public ReadOnly Property GetIntソート用番号() As Integer Implements Iデータ_ケア記録.GetIntソート用番号
        Get
            ' Every notebook entry sorts with the fixed number 5, while start/end records yield 0,
            ' 3 or 4.
            Return 5
        End Get
    End Property
    Public ReadOnly Property GetString分類番号() As Integer Implements Iデータ_ケア記録.GetString分類番号
        Get
            Return 0
        End Get
    End Property


End Class

Public Class cデータ_サービス開始終了記録
    Inherits cデータ_基本
    Implements Iデータ_ケア記録
    Public Shared ReadOnly Property _Fld_記録区分 As String = "記録区分"
    Public FK_利用者 As String
    Public 氏名 As String
    Public 設定画面ID As String
    Public サービス種類 As String
    Public 対象年月日 As Date
    Public 記録日時 As Date

    ''' <summary>
    ''' The first character is the category code compared with 終了番号 and 締め番号. The text from index 2
    ''' on is shown as a label by GetString記録日時.
    ''' </summary>
    Public 記録区分 As String


    Public メモ As String
    Public 職員コード As String
    Public 職員名 As String

    Public 時間変更_開始時間 As String
    Public 時間変更_終了時間 As String
    Public 時間変更_日常生活上の世話 As Boolean

    Public Shadows Function ToString() As String
        Dim ret As String = ""
        ret = ret & 氏名 & "(" & FK_利用者 & ") 区分：" & 記録区分 & " 年月日：" & fc.d日付関係.和暦YMD(対象年月日, False) & " サービス：" & サービス種類 & " 画面ID：" & 設定画面ID & " 記録日時:" & fc.d日付関係.和暦YMDHM(記録日時)
        Return ret
    End Function
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Shared ReadOnly Property _TBL名 As String
        Get
            Return "T_日常業務_サービス開始終了記録"
        End Get
    End Property
    Public Sub New()
        Me.New(Nothing, _TBL名)
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)

        MyBase.New(itemList, tblName)
        Dim field As System.Reflection.FieldInfo
        For Each field In GetDataClassType.GetFields
            Me.ModifyList(field.Name)
        Next

    End Sub

    Public Property _p設定画面ID() As en.設定画面ID
        Get
            Dim ret As en.設定画面ID = CType(fc.ToInt(設定画面ID, False), en.設定画面ID)
            Return ret
        End Get
        Set(ByVal value As en.設定画面ID)
            設定画面ID = en.enumToString(value, True)
        End Set
    End Property

    Public Property _p記録区分() As en.サービス開始終了記録
        Get
            Dim ret As en.サービス開始終了記録 = CType(fc.ToInt(記録区分, False), en.サービス開始終了記録)
            Return ret
        End Get
        Set(ByVal value As en.サービス開始終了記録)
            記録区分 = en.enumToString(value, True)
        End Set
    End Property

    ''' <summary>
    ''' These are first-character codes of 記録区分, tested by GetString記録日時 and GetString内容.
    ''' </summary>
    Private Const 締め番号 As String = "6"

    Private Const 終了番号 As String = "5"

    Public Overrides Sub LoadData_直後の処理()

        ' A null 対象年月日 is replaced by 記録日時, so the date text and the sort date still have a day.
        If mAdo.isNullDate(対象年月日) Then
            対象年月日 = 記録日時
        End If
    End Sub

    Public ReadOnly Property GetDateソート用日付() As Date Implements Iデータ_ケア記録.GetDateソート用日付
        Get
            Dim ToDateString As String = fc.d日付関係.西暦YMD_SQL形式111_Slash(対象年月日)
            ToDateString = ToDateString & " 00:00"
            Return CDate(ToDateString)
        End Get
    End Property

    Public ReadOnly Property GetString記録者() As String Implements Iデータ_ケア記録.GetString記録者
        Get
            Return mCashManager.Get職員情報(職員コード).氏名
        End Get
    End Property

    Public ReadOnly Property GetString職員情報() As String Implements iデータ_ケア記録.GetString職員情報
        Get
            Return 職員コード
        End Get
    End Property

    Public ReadOnly Property GetString記録日時() As String Implements Iデータ_ケア記録.GetString記録日時
        Get

            Dim strTmp As String = ""
            ' 記録区分 is read with Length directly, so it must not be Nothing. The label starts at
            ' index 2, so a value shorter than 3 characters adds no label.
            If 3 <= 記録区分.Length Then

                strTmp = strTmp & 記録区分.Substring(2, 記録区分.Length - 2)
            End If

            If 1 <= 記録区分.Length Then
                If 記録区分.Substring(0, 1) = 終了番号 Then
                    ' VB compares Nothing to a String as "", so an empty time counts as unchanged.
                    ' Either time being set adds "(変)".
                    If 時間変更_開始時間 <> Nothing _
                        OrElse 時間変更_終了時間 <> Nothing Then
                        strTmp = strTmp & "(変)"
                    End If
                End If
            End If

            ' Text longer than 4 bytes gets left-padded one space at a time until its byte length
            ' is at least 25, then moves to its own line under the date. Shorter text stays
            ' unpadded on the date line.
            If fc.s文字関係.ByteLengthFromString(strTmp) > 4 Then
                Do Until fc.s文字関係.ByteLengthFromString(strTmp) >= 25
                    strTmp = strTmp.PadLeft(strTmp.Length + 1)
                Loop
                strTmp = vbCrLf & strTmp
            End If

            ' The date and weekday are prepended last, so they lead both the one-line and two-line
            ' forms.
            strTmp = fc.d日付関係.和暦YMD(対象年月日, False) & fc.d日付関係.曜日_カッコつき1文字(対象年月日) & strTmp

            Return strTmp
        End Get
    End Property

    Public ReadOnly Property GetString内容() As String Implements Iデータ_ケア記録.GetString内容
        Get
            Dim strTmp As String = ""


            strTmp = strTmp & メモ


            ' For code 5 with a changed time, "start～end" follows the memo. For code 6, "本日の〆"
            ' precedes it. Other codes return the memo alone.
            If 1 <= 記録区分.Length Then
                If 記録区分.Substring(0, 1) = 終了番号 Then
                    If 時間変更_開始時間 <> Nothing _
                        OrElse 時間変更_終了時間 <> Nothing Then
                        strTmp = strTmp & 時間変更_開始時間 & "～" & 時間変更_終了時間
                    End If
                ElseIf 1 <= 記録区分.Length AndAlso 記録区分.Substring(0, 1) = 締め番号 Then
                    strTmp = "本日の〆" & strTmp
                End If
            End If
            Return strTmp
        End Get
    End Property
    Public ReadOnly Property GetString分類() As String Implements Iデータ_ケア記録.GetString分類
        Get
            Return "出欠席"
        End Get
    End Property
    Public Sub Showデータtoケア記録行Ctl(ByVal Ctl As ケア記録行表示Ctl, ByVal m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
        Ctl.ShowDataToScreen(Me, m検索_職種)
    End Sub
    Public Function CreateDlgケア記録(ByVal IsNew As Boolean, ByVal 設定画面ID As String) As Form Implements Iデータ_ケア記録.CreateDlgケア記録
        Return Nothing
    End Function
    Public ReadOnly Property GetString職種(ByVal arg検索中の職種 As String) As String
        Get
            Return CStr(IIf("" = arg検索中の職種, mCashManager.Get職員情報(GetString職員情報).職種(True), arg検索中の職種))
        End Get
    End Property

    Public ReadOnly Property Getサービス種類() As String Implements Iデータ_ケア記録.Getサービス種類
        Get
            Return サービス種類
        End Get
    End Property
    Public ReadOnly Property GetIntソート用番号() As Integer Implements Iデータ_ケア記録.GetIntソート用番号
        Get
            Dim ret As Integer
            ' Codes 1 to 3 sort as 0, codes 4 and 5 as 3, and code 6 as 4. Any other value leaves
            ' ret at its default of 0.
            Select Case fc.ToInt(記録区分, False)
                Case 2, 1, 3
                    ret = 0
                Case 5, 4
                    ret = 3
                Case 6
                    ret = 4
                Case Else
            End Select


            Return ret
        End Get
    End Property

    Public ReadOnly Property GetString分類番号() As Integer Implements Iデータ_ケア記録.GetString分類番号
        Get
            Return 0
        End Get
    End Property
End Class
