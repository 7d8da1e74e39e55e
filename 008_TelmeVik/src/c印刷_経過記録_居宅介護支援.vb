''' <summary>
''' Prints the progress notes through the base Abstract印刷_経過記録, which drives the run while this
''' class supplies its own dialog, document name and author caption. Sort order uses the same
''' PropIni setting as the screen. On print it fills a cデータ_介護支援経過 with the user name and key, the
''' dialog's creation date, author and 介護予防 title flag plus the rows to print.
''' </summary>
Public Class c印刷_経過記録_居宅介護支援
    Inherits TelmeVik.Abstract印刷_経過記録
    Public Sub New(ByVal ParentFom As System.Windows.Forms.Form, ByVal argFK_利用者 As String, ByVal argTargetListOf記録系_基本 As List(Of TelmeVik.c記録系_基本))
        MyBase.New(ParentFom, argFK_利用者, argTargetListOf記録系_基本)
    End Sub
    Private mDlg印刷_経過記録 As TelmeVik.Dlg印刷_経過記録_居宅介護支援

    Protected Overrides Sub Create印刷Dialog()
        Me.mDlg印刷_経過記録 = New Dlg印刷_経過記録_居宅介護支援
    End Sub

    Protected Overrides ReadOnly Property Dlg印刷_記録系() As TelmeVik.AbstractDlg印刷_経過記録
        Get
            Return Me.mDlg印刷_経過記録
        End Get
    End Property
    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "介護支援経過記録"
        End Get
    End Property
    ''' <summary>
    ''' Shared with the screen, so an order chosen here becomes the screen's order at its next
    ''' start.
    ''' </summary>
    Protected Overrides Property 表示順byPropIni() As String
        Get
            Return PropIni.支援経過記録_表示順
        End Get
        Set(ByVal Value As String)
            PropIni.支援経過記録_表示順 = Value
        End Set
    End Property

    Protected Overrides Sub doPrint経過記録(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))
        Dim set_data As New cデータ_介護支援経過

        set_data.利用者氏名 = Ger表示利用者氏名(Me.TargetFK_利用者)
        set_data.FK_利用者 = Me.TargetFK_利用者
        set_data.作成年月日 = Me.mDlg印刷_経過記録.date枠外作成年月日._My日付
        set_data.計画作成者 = Me.mDlg印刷_経過記録.combo作成者.Text
        set_data.予防タイトル = Me.mDlg印刷_経過記録.check題名に介護予防をつける.Checked
        set_data.詳細行リスト = Me.対象データ印刷用インスタンス

        ' よこ prints landscape; every other orientation prints portrait.
        If Me.Its印刷方向 = en.印刷_方向.よこ Then
            Call set_data.PrintKeikakusyoYoko(1, arg印刷データ)
        Else
            Call set_data.PrintKeikakusyoTate(1, arg印刷データ)
        End If

    End Sub

    Protected Overrides ReadOnly Property 作成者選択欄のキャプション() As String
        Get
            Return "計画作成者（担当者）"
        End Get
    End Property

End Class
