''' <summary>
''' Prints a care-record report for one selected user. Create印刷Dialog builds the dialog and fills
''' its title and date-column boxes from the cached initial settings, or from fixed defaults when
''' those are empty. Both print paths first call DbUpdate, which saves the dialog texts, and then
''' build a cケア記録_印刷 from the stored user key, record list and search conditions. The dialog must be
''' created before either print path runs, because both read its text boxes.
''' </summary>
Public Class c印刷_日常業務_ケア記録
    Inherits Abstract印刷_日常業務

    Private mSelected利用者Key As String
    Private mケア記録_検索条件 As cケア記録_データ_検索条件.検索条件
    Private mList印刷用Impケア記録 As System.Collections.Generic.List(Of Iデータ_ケア記録)
    Private m印刷ダイアログ As TelmeVik.Dlg印刷_日常業務_ケア記録

    Public Sub New( _
                    ByVal ParentFom As System.Windows.Forms.Form, _
                    ByVal argSelected利用者Key As String, _
                    ByVal argList印刷用Impケア記録 As System.Collections.Generic.List( _
                    Of TelmeVik.Iデータ_ケア記録), _
                    ByVal argケア記録_検索条件 As TelmeVik.cケア記録_データ_検索条件.検索条件)

        MyBase.New(ParentFom)
        mSelected利用者Key = argSelected利用者Key
        mList印刷用Impケア記録 = argList印刷用Impケア記録
        mケア記録_検索条件 = argケア記録_検索条件

    End Sub

    Protected Overrides Sub Create印刷Dialog()
        m印刷ダイアログ = New TelmeVik.Dlg印刷_日常業務_ケア記録
        ' An empty saved title falls back to "ケア記録". Otherwise the saved value is reused, so the
        ' user's last entry carries over to the next print.
        If mCashManager.m初期値情報.ケア記録_印刷_帳票タイトル = "" Then
            m印刷ダイアログ.txtタイトル.Text = "ケア記録"
        Else
            m印刷ダイアログ.txtタイトル.Text = mCashManager.m初期値情報.ケア記録_印刷_帳票タイトル
        End If

        If mCashManager.m初期値情報.ケア記録_印刷_記録日時列タイトル = "" Then
            m印刷ダイアログ.txt日付.Text = "記録日時"
        Else
            m印刷ダイアログ.txt日付.Text = mCashManager.m初期値情報.ケア記録_印刷_記録日時列タイトル
        End If
    End Sub

    ''' <summary>
    ''' Hands the dialog to the base class as the shared abstract dialog type.
    ''' </summary>
    Protected Overrides ReadOnly Property Dlg印刷ダイアログ_日常業務() As TelmeVik.AbstractDlg印刷_日常業務
        Get
            Return Me.m印刷ダイアログ
        End Get
    End Property

    Protected Overrides Sub doPrint各計画書毎の印刷( _
                ByVal arg印刷データ As System.Collections.Generic.List( _
                Of System.Collections.Generic.List(Of TelmeVik.c印刷_Cell)))
        ' Saving before the report is built keeps the texts just typed even if printing then
        ' fails.
        Me.DbUpdate()

        ' The dialog's current title and date-column texts become the report's heading texts.
        Dim rpt As New cケア記録_印刷("ケア記録", mCashManager.Get利用者情報(Me.mSelected利用者Key), mCashManager.Get利用者情報(Me.mSelected利用者Key).GetHokensyoInf(Date.MinValue, False, "").Yokaigodo, PropRes.LoginUserName, Microsoft.VisualBasic.Now, Me.GetSelected事業所名称, "ケア記録", Me.mList印刷用Impケア記録, Me.mケア記録_検索条件, Me.m印刷ダイアログ.txtタイトル.Text, Me.m印刷ダイアログ.txt日付.Text)
        rpt.doPrint()
    End Sub

    ''' <summary>
    ''' Writes to both the cached settings and the row of M_初期値情報. When that query returns no row
    ''' (EOF), only the cache is changed.
    ''' </summary>
    Private Sub DbUpdate()
        With mCashManager.m初期値情報
            .ケア記録_印刷_帳票タイトル = Me.m印刷ダイアログ.txtタイトル.Text
            .ケア記録_印刷_記録日時列タイトル = Me.m印刷ダイアログ.txt日付.Text
        End With
        Dim Ado As cAdo
        Ado = fc.AdoObj_Upd
        Ado.GetRs_Update("M_初期値情報", "")
        If Ado.EOF = False Then
            Ado.SetString("ケア記録_印刷_帳票タイトル", Me.m印刷ダイアログ.txtタイトル.Text)
            Ado.SetString("ケア記録_印刷_記録日時列タイトル", Me.m印刷ダイアログ.txt日付.Text)
            Ado.Update()
        End If
    End Sub

    Protected Overrides Sub DoPrint印刷後()
        Me.DbUpdate()
        Dim rpt As New cケア記録_印刷("ケア記録", mCashManager.Get利用者情報(Me.mSelected利用者Key), mCashManager.Get利用者情報(Me.mSelected利用者Key).GetHokensyoInf(Date.MinValue, False, "").Yokaigodo, PropRes.LoginUserName, Microsoft.VisualBasic.Now, Me.GetSelected事業所名称, "ケア記録", Me.mList印刷用Impケア記録, Me.mケア記録_検索条件, Me.m印刷ダイアログ.txtタイトル.Text, Me.m印刷ダイアログ.txt日付.Text)
        ' rpt印刷 receives the same header values that were passed to the constructor.
        rpt.rpt印刷("ケア記録", mCashManager.Get利用者情報(Me.mSelected利用者Key), mCashManager.Get利用者情報(Me.mSelected利用者Key).GetHokensyoInf(Date.MinValue, False, "").Yokaigodo, PropRes.LoginUserName, Microsoft.VisualBasic.Now, Me.GetSelected事業所名称, "ケア記録")
    End Sub

    ''' <summary>
    ''' Always portrait (たて).
    ''' </summary>
    Protected Overrides ReadOnly Property Its印刷方向() As TelmeVik.en.印刷_方向
        Get
            Return en.印刷_方向.たて
        End Get
    End Property


    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            印刷ドキュメント名 = "ケア記録"
        End Get
    End Property
End Class
