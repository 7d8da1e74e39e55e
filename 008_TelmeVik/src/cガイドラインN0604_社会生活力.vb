' Shows the social-life section of the assessment guideline. The constructor creates the form,
' shares its control list with a data object for table DB_TBL_NAME, and gathers six labels for
' survey items 5-1..5-6. 認定調査Data2Screen picks an answer scale for each position, writes the
' caption to the matching label and appends notes to txt1. InvokeClearData resets the labels and
' txt1, and it has to run between loads or notes repeat.
Imports System.Drawing

Public Class cガイドラインN0604_社会生活力
    Inherits Abstractアセスメント_ガイドライン

#Region "プロパテイ"
    ''' <summary>
    ''' Assigned in the constructor and released by クライアントForm_Nothing. The 画面_ properties read from
    ''' it and only work while it is set.
    ''' </summary>
    Private WithEvents クライアントForm As fガイドラインN0604_社会生活力
    Public Const DB_TBL_NAME As String = "T_アセスメント_ガイドライン0604_社会生活力"
    Private mData As cデータ_ガイドラインN0604_社会生活力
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

        Me.クライアントForm = New fガイドラインN0604_社会生活力
        Me.AddHandler_Sub()   '各クライアントフォームLoad_Main でAddHandler removeHandlerを行う
        '------------------------------------------------------------------
        '以下は、テンプレ                                    変数名は、mData
        '------------------------------------------------------------------1
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True
        '-------------------------------------------------------------------2
        Dim ctls As List(Of cItemData) = MyBase.CreateControlList()
        Call mBrivariaModule.SetContextMenu(cガイドラインN0604_社会生活力.DB_TBL_NAME, ctls, "")
        ' The data object receives the same control list just given to SetContextMenu, with
        ' DB_TBL_NAME as its table.
        mData = New cデータ_ガイドラインN0604_社会生活力(ctls, cガイドラインN0604_社会生活力.DB_TBL_NAME)
        '-------------------------------------------------------------------3
        With Me.クライアントForm
            ' Six labels, 5-1 to 5-6, in the order of sXX below. 認定調査Data2Screen writes albl(i) by
            ' index, so reordering one array without the other swaps the displayed answers.
            Me.albl = New Label() _
            {.lbl5_1, .lbl5_2, .lbl5_3, .lbl5_4, .lbl5_5, .lbl5_6}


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
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)

        ' Only a combo whose Tag contains 相談受付者_担当者ID is refilled. It is cleared, then filled with
        ' staff whose IsYuko is set, with Sei and Mei as the text and SyokuinCode as the value;
        ' Nothing entries are skipped.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Return

        Dim sTAG As String = CType(combo.Tag, String)
        Dim sName As String = combo.Name
        Dim arySql() As String = Nothing '複数テーブル作るもの用
        Select Case True
            Case InStr(sTAG, "相談受付者_担当者ID") > 0
                With combo
                    .Items.Clear()
                    Dim wKamoku As cデータ_ログイン
                    For Each wKamoku In mCashManager.mSyokuinJoho
                        If wKamoku Is Nothing Then Continue For
                        If wKamoku.IsYuko Then .Items.Add(New cComboData(wKamoku.Sei & " " & wKamoku.Mei, wKamoku.SyokuinCode))
                    Next
                End With
        End Select
    End Sub
    ''' <summary>
    ''' Clears the base data first, then the note box and all six labels.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData()
        With Me.クライアントForm
            .txt1.Text = ""
        End With
        Dim l As Label
        For Each l In albl
            l.Text = ""
        Next
    End Function
    Public Overloads Overrides Sub 認定調査Data2Screen(ByVal mND As cデータ_利用者情報_認定調査票)
        '<基本項目>
        Dim sXX() As String
        With mND
            'アセスメント項目
            '★名称は合わせること
            sXX = New String() _
                {.K5_1_薬の内服, .K5_2_金銭の管理, .K5_3_日常の意思決定, .K5_4_集団への不適応, .K5_5_買い物, .K5_6_簡単な調理}
            ' New String(5, 1) is 6 rows by 2 columns, holding a heading and a note for each item.
            Dim s特記(,) As String = New String(5, 1) _
                {{"【5-1】", .K5_1_特記}, {"【5-2】", .K5_2_特記}, {"【5-3】", .K5_3_特記}, {"【5-4】", .K5_4_特記}, {"【5-5】", .K5_5_特記}, {"【5-6】", .K5_6_特記}}
            '-------------------------------------------------------------------------------------
            Dim i As Integer
            For i = 0 To sXX.Length - 1
                Dim s As String = ""
                ' Each position has its own scale. Positions 0 and 1 use a three-step assistance
                ' scale. Position 2 uses a four-step ability scale and position 3 the frequency
                ' scale. Positions 4 and 5 use a four-step assistance scale that adds 見守り等 as 2.
                ' So the same code reads differently: "3" is 3.全介助 at index 0 but 3.一部介助 at index
                ' 4. Val of an empty code is 0, which matches nothing and leaves the label blank.
                Select Case i
                    Case 0, 1
                        Dim v As Double = Val(sXX(i))
                        If v = 1 Then : s = "1.介助されていない"
                        ElseIf v = 2 Then : s = "2.一部介助"
                        ElseIf v = 3 Then : s = "3.全介助"
                        End If
                    Case 2
                        Dim v As Double = Val(sXX(i))
                        If v = 1 Then : s = "1.できる（特別な場合でもできる）"
                        ElseIf v = 2 Then : s = "2.特別な場合を除いてできる"
                        ElseIf v = 3 Then : s = "3.日常的に困難"
                        ElseIf v = 4 Then : s = "4.できない"
                        End If
                    Case 3
                        Dim v As Double = Val(sXX(i))
                        If v = 1 Then : s = "1.ない"
                        ElseIf v = 2 Then : s = "2.ときどきある"
                        ElseIf v = 3 Then : s = "3.ある"
                        End If

                    Case 4, 5
                        Dim v As Double = Val(sXX(i))
                        If v = 1 Then : s = "1.介助されていない"
                        ElseIf v = 2 Then : s = "2.見守り等"
                        ElseIf v = 3 Then : s = "3.一部介助"
                        ElseIf v = 4 Then : s = "4.全介助"
                        End If
                End Select
                Me.albl(i).Text = s
            Next
            For i = 0 To s特記.GetLength(0) - 1
                ' Notes that are empty or Nothing compare equal to "" and are skipped. Others are
                ' appended to txt1 as heading, note and a blank line.
                If s特記(i, 1) = "" Then Continue For
                With Me.クライアントForm.txt1
                    .Text = .Text & s特記(i, 0) & vbCrLf & s特記(i, 1) & vbCrLf & vbCrLf
                End With

            Next
        End With

    End Sub
#End Region

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function


End Class
