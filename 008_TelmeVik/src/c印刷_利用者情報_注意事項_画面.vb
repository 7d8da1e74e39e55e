''' <summary>
''' Two print classes feed rows to the shared Abstract印刷_利用者情報_注意事項 base through Get印刷対象データリスト. The
''' screen variant prints the list object it was given, while the list variant reloads rows from the
''' table each time it is asked.
''' </summary>
Public Class c印刷_利用者情報_注意事項_画面
    Inherits Abstract印刷_利用者情報_注意事項
    Private mTargetListOf記録系_基本 As List(Of c記録系_基本)
    Protected ReadOnly Property TargetListOf記録系_基本() As List(Of c記録系_基本)
        Get
            Return mTargetListOf記録系_基本
        End Get
    End Property
    ''' <summary>
    ''' Only the list reference is kept, so later edits to that list appear in the printout.
    ''' </summary>
    Public Sub New(ByVal ParentFom As System.Windows.Forms.Form, ByVal argFK_利用者 As String, _
                  ByVal argTargetListOf記録系_基本 As List(Of c記録系_基本))
        MyBase.new(ParentFom, argFK_利用者)

        Me.mTargetListOf記録系_基本 = argTargetListOf記録系_基本
    End Sub
    Protected Overrides Function Get印刷対象データリスト() As System.Collections.Generic.List(Of c記録系_基本)
        Return mTargetListOf記録系_基本
    End Function

End Class
Public Class c印刷_利用者情報_注意事項_一覧
    Inherits Abstract印刷_利用者情報_注意事項
    Public Sub New(ByVal ParentFom As System.Windows.Forms.Form, ByVal argFK_利用者 As String)
        MyBase.new(ParentFom, argFK_利用者)
    End Sub
    Protected Overrides Function Get印刷対象データリスト() As System.Collections.Generic.List(Of c記録系_基本)
        Dim strWhere As String = ""
        ' An empty user key leaves the WHERE clause empty and loads rows for all users, newest
        ' Seq番号 first.
        If TargetFK_利用者 <> "" Then
            strWhere = String.Format("[FK_利用者] = '{0}'", Replace(TargetFK_利用者, "'", "''"))
        End If
        mData.LoadInf("T_利用者情報_注意事項", strWhere, "Order by [Seq番号] desc")

        Return mData.詳細行リスト

    End Function

End Class
