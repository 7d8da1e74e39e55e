''' <summary>
''' Base for daily-work print dialogs. A subclass supplies the dialog through Dlg印刷ダイアログ_日常業務, which
''' also answers the inherited Dlg印刷. On load, the dialog's office combo is filled and then
''' preselected by business mode.
''' </summary>
Public MustInherit Class Abstract印刷_日常業務
    Inherits Abstract印刷_ダイアログ

    Protected MustOverride ReadOnly Property Dlg印刷ダイアログ_日常業務() As AbstractDlg印刷_日常業務
    Protected Overrides ReadOnly Property Dlg印刷() As AbstractDlg印刷_ダイアログ
        Get
            Return Dlg印刷ダイアログ_日常業務
        End Get
    End Property

    Public Sub New(ByVal ParentFom As Windows.Forms.Form)
        MyBase.New(ParentFom)
    End Sub
    Protected Overrides Sub InvokeLoad時Controlセット()
        MyBase.InvokeLoad時Controlセット()
        ' The fill must come before the selection, because the selection indexes into the freshly
        ' built list.
        With Dlg印刷ダイアログ_日常業務
            .MyComboBox自社事業所名称リスト1._InitCombo()
            .MyComboBox自社事業所名称リスト1._SeletetedIndexBy業務モード()
        End With
    End Sub

    Protected ReadOnly Property GetSelected事業所名称() As String
        Get
            Return Me.Dlg印刷ダイアログ_日常業務.MyComboBox自社事業所名称リスト1._GetSelected事業所名称
        End Get
    End Property

End Class
