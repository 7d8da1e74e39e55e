' Drives printing of the day-rehabilitation plan. It creates the print dialog, fills it on load
' from the cached initial-value settings, reads the choices back before printing and then adds the
' plan pages. On load, the five creator combos and the delivery text come from the settings
' record. Before printing they are written back to M_初期値情報, and the creator names are handed to
' the plan record for its creator row. The plan pages are built only when their checkbox is
' ticked.
Imports System.Data.SqlClient


Public Class c提供サービス計画書_印刷_通所リハビリ
    Inherits Abstract印刷_サービス計画_提供サービス計画書

    Private Dlg印刷_通所リハビリ As Dlg提供サービス計画書_印刷_通所リハビリ
    Private mデータ_計画書 As cデータ_提供サービス計画書_通所リハビリ計画書
    '印刷対象
    Private Is印刷対象_通所リハビリ計画書 As Boolean
    Private 作成者欄() As String
    Sub New(ByVal ParentFom As System.Windows.Forms.Form, ByVal argFK_利用者 As String, _
                            ByVal argArray作成状況リスト() As cデータ_基本, _
                            ByVal argSelected作成状況リストIndex As Integer, _
                            ByVal argTargetデータ As cデータ_基本, _
                            ByVal argKeyOf関連データ As Integer)
        MyBase.New(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, _
                            argTargetデータ, argKeyOf関連データ, _
                            en.サービス種類.通所リハ)


    End Sub
    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "通所リハビリ計画書"

        End Get
    End Property
    Protected Overrides Sub Create印刷Dialog()

        Dlg印刷_通所リハビリ = New Dlg提供サービス計画書_印刷_通所リハビリ

    End Sub
    ''' <summary>
    ''' Holds Nothing until Create印刷Dialog has run, since that is the only place the field is set.
    ''' </summary>
    Protected Overrides ReadOnly Property Dlg印刷_提供サービス計画() As AbstractDlg印刷_サービス計画_提供サービス計画書
        Get
            Return Dlg印刷_通所リハビリ
        End Get

    End Property


    Protected Overrides Property 初期値情報_利用者同意欄文章() As String
        Get
            Return mCashManager.m初期値情報.通所リハビリ計画書_利用者同意欄文章

        End Get
        Set(ByVal Value As String)
            mCashManager.m初期値情報.通所リハビリ計画書_利用者同意欄文章 = Value
        End Set
    End Property


    Protected Overrides ReadOnly Property 利用者同意欄文章_フィールド名() As String
        Get
            Return "通所リハビリ計画書_利用者同意欄文章"
        End Get
    End Property


    Protected Overrides ReadOnly Property 利用者同意欄文章_未設定時文字列() As String
        Get
            Return "上記の通所ﾘﾊﾋﾞﾘﾃｰｼｮﾝ計画について説明を受け、同意しました。"
        End Get
    End Property


    Protected Overrides Sub InvokeDlg印刷Screen2Field()
        MyBase.InvokeDlg印刷Screen2Field()

        With Dlg印刷_通所リハビリ

            Is印刷対象_通所リハビリ計画書 = .chk通所リハビリ計画書.Checked

            作成者欄 = New String() {.MyHistoryCombo承認欄1._Myデータ取得または設定, _
                .MyHistoryCombo承認欄2._Myデータ取得または設定, _
                .MyHistoryCombo承認欄3._Myデータ取得または設定, _
                .MyHistoryCombo承認欄4._Myデータ取得または設定, _
                .MyHistoryCombo承認欄5._Myデータ取得または設定}

            Save作成者欄To初期値情報テーブル()

            .MyHistoryCombo承認欄1._Myデータ保存("")
            .MyHistoryCombo承認欄2._Myデータ保存("")
            .MyHistoryCombo承認欄3._Myデータ保存("")
            .MyHistoryCombo承認欄4._Myデータ保存("")
            .MyHistoryCombo承認欄5._Myデータ保存("")

            ' The delivery text is cached and saved only when it differs from the cached value, so
            ' an unchanged text causes no write. The plan record reads this cached value as its
            ' 交付文, so an edit reaches the printout through this step.
            If mCashManager.m初期値情報.通所リハビリ計画書_交付欄文章 <> Dlg印刷_通所リハビリ.txt交付欄の文章.Text Then
                mCashManager.m初期値情報.通所リハビリ計画書_交付欄文章 = Dlg印刷_通所リハビリ.txt交付欄の文章.Text


                Save同意欄_交付欄_文章To初期値情報("通所リハビリ計画書_交付欄文章", Dlg印刷_通所リハビリ.txt交付欄の文章.Text)
            End If


        End With
    End Sub

    ''' <summary>
    ''' Updates the settings row chosen by the cached 更新キー, writing 作成者欄(0) to (4) into the five
    ''' creator columns. The array must already be filled by InvokeDlg印刷Screen2Field.
    ''' </summary>
    Private Sub Save作成者欄To初期値情報テーブル()
        Dim c As cAdo = fc.AdoObj_Upd
        c.GetRs_Update("M_初期値情報", _
        String.Format("[更新キー] =  '{0}'", mCashManager.m初期値情報.更新キー))
        c.SetString("通所リハビリ計画書_作成者欄1", 作成者欄(0))
        c.SetString("通所リハビリ計画書_作成者欄2", 作成者欄(1))
        c.SetString("通所リハビリ計画書_作成者欄3", 作成者欄(2))
        c.SetString("通所リハビリ計画書_作成者欄4", 作成者欄(3))
        c.SetString("通所リハビリ計画書_作成者欄5", 作成者欄(4))
        c.Update()

    End Sub

    Protected Overrides Sub InvokeLoad時Controlセット()

        MyBase.InvokeLoad時Controlセット()
        ' Both the user-status page and the plan page start ticked.
        Me.Dlg印刷_提供サービス計画.chk利用者状況.Checked = True
        Dlg印刷_通所リハビリ.chk通所リハビリ計画書.Checked = True

        With Dlg印刷_通所リハビリ
            .MyHistoryCombo承認欄1._Myデータ読込み("")
            .MyHistoryCombo承認欄2._Myデータ読込み("")
            .MyHistoryCombo承認欄3._Myデータ読込み("")
            .MyHistoryCombo承認欄4._Myデータ読込み("")
            .MyHistoryCombo承認欄5._Myデータ読込み("")

            ' The settings cache is reloaded before the creator fields are read, so the combos
            ' show the stored values rather than older cached ones.
            mCashManager.m初期値情報.LoadDataキャッシュ専用()
            .MyHistoryCombo承認欄1._Myデータ取得または設定 = mCashManager.m初期値情報.通所リハビリ計画書_作成者欄1
            .MyHistoryCombo承認欄2._Myデータ取得または設定 = mCashManager.m初期値情報.通所リハビリ計画書_作成者欄2
            .MyHistoryCombo承認欄3._Myデータ取得または設定 = mCashManager.m初期値情報.通所リハビリ計画書_作成者欄3
            .MyHistoryCombo承認欄4._Myデータ取得または設定 = mCashManager.m初期値情報.通所リハビリ計画書_作成者欄4
            .MyHistoryCombo承認欄5._Myデータ取得または設定 = mCashManager.m初期値情報.通所リハビリ計画書_作成者欄5


            ' An empty stored text falls back to the fixed sentence. Because that sentence differs
            ' from the empty cache, printing then saves it through InvokeDlg印刷Screen2Field.
            If mCashManager.m初期値情報.通所リハビリ計画書_交付欄文章 <> "" Then
                .txt交付欄の文章.Text = mCashManager.m初期値情報.通所リハビリ計画書_交付欄文章
            Else
                .txt交付欄の文章.Text = "上記通所ﾘﾊﾋﾞﾘﾃｰｼｮﾝ計画書の内容を説明し、交付しました。"

            End If

        End With

    End Sub

    Protected Overrides Function Create印刷用_データ_基本情報インスタンス() As Abstractデータ_提供サービス計画書_基本情報v5
        Return New cデータ_提供サービス計画書_基本情報_通所リハビリ
    End Function
#Region "各計画書個別処理"
    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))
        MyBase.doPrint各計画書毎の印刷(arg印刷データ)
        Dim pd通所リハ As New List(Of c印刷_Cell)
        Dim printWidth As Integer = m印刷処理.PrintableSize.Width
        Dim pageCount As Integer = 0

        If Is印刷対象_通所リハビリ計画書 Then
            'データの取出し
            If TypeOf (PrintTargetData) Is cデータ_提供サービス計画書_通所リハビリ計画書 Then
                mデータ_計画書 = PrintTargetData

            Else
                mデータ_計画書 = New cデータ_提供サービス計画書_通所リハビリ計画書
                mデータ_計画書.LoadData("", String.Format("[FK_計画基準] = {0}", mKeyOf関連データ), "")
            End If
            ' Base pages are added first, and these cells are then appended as one more list, so
            ' the plan prints after them.
            mデータ_計画書.PrintKeikakusyo(データ_基本情報, printWidth, pd通所リハ, Is題名に介護予防をつける, 作成者欄)

            ''最後に
            m印刷処理.PrintDataListOfList.Add(pd通所リハ)
        End If
    End Sub
#End Region
End Class
