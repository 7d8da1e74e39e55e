''' <summary>
''' A detail row for monitoring service evaluation. Its constructor gives the family and self
''' satisfaction combo boxes the same three choices plus a blank entry, and has the service item
''' combo load its entries under a fixed key. It then gathers its child controls by Tag into one
''' list, which feeds both the context menu and mData. On selection it swaps a white wColor for
''' light grey, and it re-raises the base SizeChanged as its own event.
''' </summary>
Public Class Myモニタリング_サービス評価行
    Inherits My詳細行_基本
    Public Event SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        Dim arr(1) As ComboBox
        arr(0) = cmb満足度_家族
        arr(1) = cmb満足度_本人

        For Each cmb As ComboBox In arr
            With cmb
                .Items.Add(New cComboData("1.満足", "1.満足"))
                .Items.Add(New cComboData("2.やや不満", "2.やや不満"))
                .Items.Add(New cComboData("3.不満", "3.不満"))
                ' The blank item lets either satisfaction be cleared after a choice.
                .Items.Add(New cComboData("", ""))

            End With
        Next

        cmbサービス評価項目._Myデータ読込み("サービス計画書（サービス種別）")

        Dim aList As New List(Of cItemData)
        Dim aTag As String

        ' Only direct children are visited, and each Tag goes through Null2String before
        ' AddControl_List uses it.
        For Each cResult As Control In Me.Controls
            aTag = fc.s文字関係.Null2String(CStr(cResult.Tag))
            AddControl_List(cResult, aTag, aList)
        Next
        Call SetContextMenu("T_サービス計画_居宅_モニタリング評価_02サービス詳細", aList, "")

        mData = New cデータ_モニタリング_サービス評価行(aList, "T_サービス計画_居宅_モニタリング評価_02サービス詳細")

    End Sub



    Public Overrides Sub SelectedChanged()
        MyBase.SelectedChanged()
        If Me.wColor = Color.White Then
            Me.BackColor = Color.FromArgb(235, 235, 235)
        Else
            Me.BackColor = wColor
        End If

    End Sub

    Private Sub Myモニタリング_サービス評価行_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        RaiseEvent SizeChanged(sender, e)
    End Sub


End Class
