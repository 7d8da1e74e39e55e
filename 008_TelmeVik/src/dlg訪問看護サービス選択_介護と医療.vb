''' <summary>
''' 訪問介護支援の際に、介護・看護サービスが対象であることを選択する機能を提供します。
''' </summary>
Public Class dlg訪問看護サービス選択_介護と医療

    ''' <summary>
    ''' 選択されたサービスの種別
    ''' </summary>
    Public Enum 選択サービス
        介護
        医療
    End Enum
    ''' <summary>
    ''' Set by the 介護 or 医療 button handler before the dialog closes with OK; after Cancel it keeps
    ''' its earlier value, which starts as 介護, the enum's first member.
    ''' </summary>
    Public selected選択サービス As 選択サービス
    ''' <summary>
    ''' The caller must set this before the form loads, because the Load handler reads it only once.
    ''' </summary>
    Public is定期巡回 As Boolean = False

    Private Sub btn介護__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn介護._MyClick
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.selected選択サービス = dlg訪問看護サービス選択_介護と医療.選択サービス.介護
    End Sub

    Private Sub btn医療__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn医療._MyClick
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.selected選択サービス = dlg訪問看護サービス選択_介護と医療.選択サービス.医療
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnキャンセル.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub dlg訪問看護サービス選択_介護と医療_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When relabelled as 定期巡回, the button still returns 選択サービス.介護, so callers must interpret
        ' that value using this flag.
        If is定期巡回 Then
            btn介護._My文字列 = "定期巡回"
        End If
    End Sub
End Class
