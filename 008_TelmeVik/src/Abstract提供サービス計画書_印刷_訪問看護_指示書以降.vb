''' <summary>
''' An abstract print dialog for visiting-nursing service plans that also needs the
''' instruction-sheet list. The constructor stores a list label and that list, and passes its other
''' arguments to the base class. On load, the label becomes the caption of a group box. The combo
''' box is filled from the subclass's MyDataList, with each entry built from both the base info list
''' and the instruction list. When checkbox visibility is refreshed, the combo item whose key
''' matches m画面SelectedKey is selected again.
''' </summary>
Public MustInherit Class Abstract提供サービス計画書_印刷_訪問看護_指示書以降
    Inherits Abstract提供サービス計画書_印刷_訪問看護

    Protected MustOverride Function MyDataList() As cデータ_基本()
    Private mListLabel As String
    Protected ReadOnly Property _mListLabel As String
        Get
            Return mListLabel
        End Get
    End Property

    Public Sub New(ByVal ParentFom As Form, ByVal argFK_利用者 As String, ByVal argArray基本情報リスト() As cデータ_基本, ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer, ByVal argListLabel As String, ByVal argArray指示書リスト() As cデータ_提供サービス計画書_訪問看護指示書)
        MyBase.New(ParentFom, argFK_利用者, argArray基本情報リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)
        mListLabel = argListLabel
        ' Kept so that make作成状況リストcombodata can pass the instruction list along with the base info
        ' list.
        Array指示書データリスト = argArray指示書リスト
    End Sub
    Protected Overrides Sub InvokeLoad時Controlセット()
        MyBase.InvokeLoad時Controlセット()
        Dlg印刷_提供サービス計画.gb対象帳票作成日.Text = _mListLabel
    End Sub

    Protected Overrides Function make作成状況リストcombodata(ByVal TargetData As cデータ_基本) As cComboData
        ' Every item from MyDataList must implement this interface, or this conversion throws at
        ' run time.
        Dim pTargetData As Iデータ_提供サービス計画_訪問看護指示書以降 = TargetData
        Return pTargetData.GetCombodata(Array基本情報データリスト, Array指示書データリスト)
    End Function

    Protected Overrides Sub AddItemsTo作成対象帳票ComboList(ByVal TargetCombo As System.Windows.Forms.ComboBox)
        Dim mTargetData As cデータ_基本
        ' Cleared first so that repeated calls don't add duplicate entries.
        TargetCombo.Items.Clear()
        For Each mTargetData In MyDataList()
            TargetCombo.Items.Add(make作成状況リストcombodata(mTargetData))
        Next
    End Sub

    Protected Overrides Sub 印刷対象チェックボックスvisible()
        MyBase.印刷対象チェックボックスvisible()

        Dim Obj作成対象帳票 As Object
        With Dlg印刷_訪問看護.cmb対象帳票作成日
            ' Reset first so the combo is left with no selection when no key matches; only the
            ' first match is selected.
            .SelectedIndex = -1
            For Each Obj作成対象帳票 In .Items
                If m画面SelectedKey = CType(Obj作成対象帳票, cComboData).内部キー Then
                    .SelectedItem = Obj作成対象帳票
                    Exit For
                End If

            Next

        End With

    End Sub

End Class
