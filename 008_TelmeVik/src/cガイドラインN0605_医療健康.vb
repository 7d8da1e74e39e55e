' Shows the medical and health section of the assessment guideline. The constructor creates the
' form, gives its control list to a data object for table DB_TBL_NAME and gathers twelve labels.
' 認定調査Data2Screen fills the labels from the twelve yes/no survey flags 6-1..6-12 and appends their
' notes to txt8. InvokeClearData resets both the labels and txt8.
Imports System.Drawing

Public Class cガイドラインN0605_医療健康
    Inherits Abstractアセスメント_ガイドライン

#Region "プロパテイ"
    ''' <summary>
    ''' Assigned in the constructor and released by クライアントForm_Nothing. The 画面_ properties
    ''' dereference it and only work while it is set.
    ''' </summary>
    Private WithEvents クライアントForm As fガイドラインN0605_医療健康
    Public Const DB_TBL_NAME As String = "T_アセスメント_ガイドライン0605_医療健康"
    Private mData As cデータ_ガイドラインN0605_医療健康
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return Me.クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return Me.クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ガイドラインボタン() As Myガイドラインボタン
        Get
            Return Me.クライアントForm.Myガイドラインボタン1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_アセスメントSelectList() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmbアセスメント作成日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_認定調査SelectList() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb認定調査実施日
        End Get
    End Property
#End Region

#Region " コンストラクタ "
    Sub New()

        MyBase.New()

        Me.クライアントForm = New fガイドラインN0605_医療健康
        Me.AddHandler_Sub()
        '------------------------------------------------------------------
        '以下は、テンプレ                                    変数名は、mData
        '------------------------------------------------------------------1
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True
        '-------------------------------------------------------------------2
        Dim ctls As List(Of cItemData) = MyBase.CreateControlList()
        Call mBrivariaModule.SetContextMenu(cガイドラインN0605_医療健康.DB_TBL_NAME, ctls, "")
        mData = New cデータ_ガイドラインN0605_医療健康(ctls, cガイドラインN0605_医療健康.DB_TBL_NAME)
        '-------------------------------------------------------------------3
        With Me.クライアントForm
            ' Twelve labels, 6-1 to 6-12 in order. sB(i) is written to albl(i), so both arrays
            ' must keep the same order and length.
            Me.albl = New Label() _
            {.lbl8_1, .lbl8_2, .lbl8_3, .lbl8_4, .lbl8_5, .lbl8_6, .lbl8_7, .lbl8_8, .lbl8_9, .lbl8_10, .lbl8_11, .lbl8_12}
        End With

        '
    End Sub
#End Region

#Region " 画面設定とデータの授受 "
    Dim albl() As Label
    Public Overrides ReadOnly Property PropData() As Abstractデータ_アセスメント_ガイドライン
        Get
            Return mData
        End Get
    End Property

    ''' <summary>
    ''' Clears the base data first, then txt8 and every label.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData()
        With Me.クライアントForm
            .txt8.Text = ""
        End With
        Dim l As Label
        For Each l In albl
            l.Text = ""
        Next
    End Function

    Public Overloads Overrides Sub 認定調査Data2Screen(ByVal mND As cデータ_利用者情報_認定調査票)
        ' Holds 12 rows of heading and note; New String(11, 1) gives rows 0 to 11.
        Dim s特記(,) As String = New String(11, 1) _
            {{"【6-1】", mND.K6_1_特記}, {"【6-2】", mND.K6_2_特記}, {"【6-3】", mND.K6_3_特記}, {"【6-4】", mND.K6_4_特記}, {"【6-5】", mND.K6_5_特記}, {"【6-6】", mND.K6_6_特記}, {"【6-7】", mND.K6_7_特記}, {"【6-8】", mND.K6_8_特記},
             {"【6-9】", mND.K6_9_特記}, {"【6-10】", mND.K6_10_特記}, {"【6-11】", mND.K6_11_特記}, {"【6-12】", mND.K6_12_特記}}
        Dim sB() As Boolean = New Boolean(11) _
            {mND.K6_1_点滴の管理, mND.K6_2_中心静脈栄養, mND.K6_3_透析, mND.K6_4_ストーマの処置, mND.K6_5_酸素療法, mND.K6_6_レスピレーター _
             , mND.K6_7_気管切開の処置, mND.K6_8_疼痛の介護, mND.K6_9_経管栄養, mND.K6_10_モニター測定, mND.K6_11_じょくそうの処置 _
             , mND.K6_12_カテーテル}
        Dim i As Integer
        ' Each label is reset to "：" and gets あり appended only when its flag is True, so a False
        ' flag shows just the colon. For example, K6_3_透析 True makes albl(2) read ：あり. Resetting
        ' the text here first keeps repeated loads from stacking あり.
        For i = 0 To sB.Length - 1
            albl(i).Text = "："
            If sB(i) Then
                albl(i).Text &= "あり"
            End If
        Next
        For i = 0 To s特記.GetLength(0) - 1
            ' Empty and Nothing notes both equal "" in VB and are skipped. The note box is
            ' appended to, not reset, so a clear through InvokeClearData is needed between loads.
            If s特記(i, 1) = "" Then Continue For
            With Me.クライアントForm.txt8
                .Text = .Text & s特記(i, 0) & vbCrLf & s特記(i, 1) & vbCrLf & vbCrLf
            End With
        Next
    End Sub
#End Region

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function


End Class
