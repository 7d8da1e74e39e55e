' Links history combo boxes to fields of a data object through the HistoryComboItem mappings held
' in listHistoryComboItems. A caller fills that list and calls loadヒストリ項目 to fetch each mapping's
' stored entries into comboItems. It then calls makeHistoryComboItem on a container, which walks
' the child controls and hands those entries to every MyHistoryCombo whose Tag equals a mapping's
' field name. saveヒストリ項目 goes the other way: it reads the mapped fields from a data object by
' reflection and stores their values under each history name. Loading must come before
' makeHistoryComboItem, or comboItems is still Nothing when it reaches the combos.
Option Strict On
Option Explicit On

Public Class HistoryComboItemsManager

    ''' <summary>
    ''' データクラスの項目にマップすべき項目一覧
    ''' </summary>
    Public Property listHistoryComboItems As New Generic.List(Of HistoryComboItem)
    Public Sub loadヒストリ項目()
        For Each item As HistoryComboItem In listHistoryComboItems
            item.comboItems = MyHistoryCombo.Loadヒストリ項目ToArray(item.historyItemName)
        Next
    End Sub
    Public Sub makeHistoryComboItem(ByVal argCtl As Control)
        searchHistoryCombo(argCtl)
    End Sub
    ''' <summary>
    ''' Any child that is not a MyHistoryCombo is searched again, so combos inside nested containers
    ''' are reached too. A combo with no Tag only raises a message box and is still passed on to
    ''' invokeMakeItem.
    ''' </summary>
    Private Sub searchHistoryCombo(ByVal argCtl As Control)
        Dim historycomboList As ArrayList = mComSub.GetChildControlsList(argCtl, False)
        For Each ctl As Control In historycomboList
            If TypeOf ctl Is MyHistoryCombo Then
                If CType(ctl, MyHistoryCombo).Tag Is Nothing Then
                    MsgBox(String.Format("historycomboのタグ無し:{0} :{1}", CType(ctl, MyHistoryCombo).Name, CType(ctl, MyHistoryCombo).ParentForm.GetType().Name))
                End If
                invokeMakeItem(CType(ctl, MyHistoryCombo))
            Else
                searchHistoryCombo(ctl)
            End If
        Next
    End Sub
    ''' <summary>
    ''' The whole mapping list is scanned without stopping, so if several mappings share the Tag's
    ''' field name, each one is applied in list order.
    ''' </summary>
    Private Sub invokeMakeItem(ByVal cbox As MyHistoryCombo)
        For Each item As HistoryComboItem In listHistoryComboItems
            '対象となるHistroyオブジェクトを決定する
            If CType(cbox.Tag, String) = item.dataClassFieldName Then
                'ヒストリー項目を設定
                cbox._Myデータリスト作成(item.comboItems)
            End If
        Next
    End Sub

    ''' <summary>
    ''' GetFields with no flags returns only public fields, so properties are never matched. Exit
    ''' For stops at the first field with the mapped name, and a mapping whose field does not exist
    ''' on the object is silently skipped.
    ''' </summary>
    Public Sub saveヒストリ項目(ByVal dataObject As Object)
        For Each item As HistoryComboItem In listHistoryComboItems
            For Each field As System.Reflection.FieldInfo In dataObject.GetType().GetFields()
                If field.Name = item.dataClassFieldName Then
                    MyHistoryCombo.saveToDBヒストリー項目(item.historyItemName, CType(field.GetValue(dataObject), String))
                    Exit For
                End If
            Next
        Next
    End Sub
End Class

Public Class HistoryComboItem

    Public Property dataClassFieldName As String
    Public Property historyItemName As String
    ''' <summary>
    ''' ヒストリー項目を取得すべきアイテム
    ''' Historyコンボのでは無く中身の項目
    ''' </summary>
    Public Property comboItems() As String()
    Public Sub New(fieldName As String, historyItemName As String)
        dataClassFieldName = fieldName
        Me.historyItemName = historyItemName
    End Sub
End Class
