''' <summary>
''' Print of the pharmacist's pages of the 療養管理 sheet: for the month chosen in the dialog, the month's
''' basic info heads each ticked sheet the month has (指導計画書, 指導記録簿, 訪問記録簿, 指導報告書; LoadData finds no
''' record without saying so: a sheet the month has is one with an update key), each read
''' by the PK_計画基準 that ties the month's records (found through the page's own record of that month).
''' The plan and the report print a second time as the provider's copy when chk控印刷 is ticked, as the
''' doctor's plan does.
''' </summary>
Public Class c印刷_居宅療養管理指導計画書_薬剤師
    Inherits Abstract印刷_居宅療養管理指導計画書

    Private m印刷ダイアログ As Dlg印刷_居宅療養管理指導計画書_薬剤師

    Public Sub New(ByVal ParentFom As Form, ByVal argFK_利用者 As String, ByVal argArray作成状況リスト() As Iデータ_居宅療養管理指導計画書,
                   ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本)
        MyBase.New(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, 0)
    End Sub

    ''' <summary>The months as the pharmacist pages list them, keyed by their first day as a print dialog takes them.</summary>
    Protected Overrides Sub AddItemsTo作成対象帳票ComboList(ByVal TargetCombo As System.Windows.Forms.ComboBox)
        Abstract画面_居宅療養管理指導計画書_薬剤師.make基準年月コンボ(TargetCombo, Nothing)
    End Sub

    Protected Overrides Sub Create印刷Dialog()
        m印刷ダイアログ = New Dlg印刷_居宅療養管理指導計画書_薬剤師
    End Sub

    Protected Overrides Sub doPrint各計画書毎の印刷(arg印刷データ As List(Of List(Of c印刷_Cell)))
        Dim 月 = Format(CDate(CType(m印刷ダイアログ.cmb対象帳票作成日.SelectedItem, cComboData).内部キー), "yyyyMM")
        Dim 記録 = 居宅療養管理指導計画書_作成状況リスト.FirstOrDefault(Function(r) r.Get対象年月 = 月)
        If 記録 Is Nothing Then Return
        Dim key = String.Format("[PK_計画基準] = {0}", 記録.GetPK_Key)
        Dim 基本 As New cデータ_居宅療養管理指導計画書_基本
        基本.LoadData("", key, "")
        Dim 幅 = m印刷処理.PrintableSize.Width
        Dim 控え = {False, PropIni.計画書_療養管理指導_控印刷 <> ""}.Distinct()
        With m印刷ダイアログ
            If .chk指導計画書.Checked Then
                Dim d As New cデータ_居宅療養管理指導計画書_薬学的管理指導計画書
                If d.LoadData("", key, "") AndAlso d.更新キー <> "" Then
                    For Each c In 控え
                        d.PrintKeikakusyo(基本, 幅, c)
                    Next
                End If
            End If
            If .chk指導記録簿.Checked Then
                Dim d As New cデータ_居宅療養管理指導計画書_指導記録簿
                If d.LoadData("", key, "") AndAlso d.更新キー <> "" Then d.PrintKeikakusyo(基本, 幅)
            End If
            If .chk訪問記録簿.Checked Then
                Dim d As New cデータ_居宅療養管理指導計画書_訪問記録簿
                If d.LoadData("", key, "") Then d.PrintKeikakusyo(基本, 幅)
            End If
            If .chk指導報告書.Checked Then
                Dim d As New cデータ_居宅療養管理指導計画書_薬学的管理指導報告書
                If d.LoadData("", key, "") AndAlso d.更新キー <> "" Then
                    For Each c In 控え
                        d.PrintKeikakusyo(基本, 幅, c)
                    Next
                End If
            End If
        End With
    End Sub

    Protected Overrides ReadOnly Property Its印刷ダイアログ() As AbstractDlg印刷_居宅療養管理指導計画書
        Get
            Return m印刷ダイアログ
        End Get
    End Property

    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "居宅療養管理指導計画書"
        End Get
    End Property

    Protected Overrides ReadOnly Property 控印刷CheckBoxキャプション() As String
        Get
            Return "指導"
        End Get
    End Property

    Protected Overrides Property 初期値情報_利用者同意欄文章() As String
        Get
            Return mCashManager.m初期値情報.薬学的管理指導計画書_利用者同意欄文章
        End Get
        Set(ByVal value As String)
            mCashManager.m初期値情報.薬学的管理指導計画書_利用者同意欄文章 = value
        End Set
    End Property

    Protected Overrides ReadOnly Property 利用者同意欄文章_フィールド名() As String
        Get
            Return "薬学的管理指導計画書_利用者同意欄文章"
        End Get
    End Property

    Protected Overrides ReadOnly Property 利用者同意欄文章_未設定時文字列() As String
        Get
            Return "上記の薬学的管理指導計画について説明を受け、同意しました。"
        End Get
    End Property

    Protected Overrides Function make作成状況リストcombodata(ByVal TargetData As cデータ_基本) As cComboData
        ' No entry is built here; the months come from AddItemsTo作成対象帳票ComboList.
        Return Nothing
    End Function
End Class
