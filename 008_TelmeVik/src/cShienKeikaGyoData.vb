''' <summary>
''' Holds one support-progress row and makes it sortable by when it happened. CompareTo throws for
''' any other type. Otherwise it builds a Date for each side by joining the Western-calendar date
''' text of 年月日 and the hour-minute text of 時刻 with a space, then orders ascending, so rows at the
''' same minute compare as 0.
''' </summary>
Public Class cShienKeikaGyoData
    Implements IComparable
    Public 行番号 As Integer
    Public サービス名称 As String
    Public Seq番号 As Integer
    Public FK_利用者 As String
    Public 姓名 As String
    Public 更新キー As String
    Public 年月日 As Date
    Public 時刻 As Date

    Public 強調印字オプション, 印刷オプション As String
    Public ソート用作成時刻 As Date

    Public 分類 As String
    Public 報告者 As String
    Public 支援経過内容 As String

    Public Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo
        If Not TypeOf o Is cShienKeikaGyoData Then
            Throw New ArgumentException("o must be of type 'MyType'")
        End If
        Dim other As cShienKeikaGyoData = CType(o, cShienKeikaGyoData)
        Dim dA As Date = fc.d日付関係.西暦YMD(Me.年月日) & " " & fc.d日付関係.時間HM(Me.時刻, False)
        Dim dB As Date = fc.d日付関係.西暦YMD(other.年月日) & " " & fc.d日付関係.時間HM(other.時刻, False)
        If dA < dB Then
            Return -1
        ElseIf dA > dB Then
            Return 1
        Else
            Return 0
        End If
    End Function
End Class
