''' <summary>
''' Screen controller for the overall-summary assessment form, which stores one long summary text as
''' numbered pieces. InvokeScreen2Data copies the text into the main data and cuts it into
''' 1000-character pieces held in NewSeqDataList. InvokeSaveData runs the base save and then passes
''' that list to SaveSequences, so a screen-to-data pass must come before saving. InvokeData2Screen
''' rebuilds the text by joining the stored pieces in list order, and two buttons either show an
''' extra group box or pull text in from a dialog.
''' </summary>
Public Class cガイドライン07_全体のまとめ

    Inherits Abstractアセスメント_ガイドライン


    'フォーム
    Private WithEvents クライアントForm As fガイドライン07_全体のまとめ

    'constants
    Public Const DB_TBL_NAME As String = "T_アセスメント_ガイドライン07_全体のまとめ"
    Dim mData As cデータ_ガイドライン07_全体のまとめ_Main
    ''' <summary>
    ''' Pieces built by the last InvokeScreen2Data; Nothing until that runs, and replaced on every
    ''' run.
    ''' </summary>
    Dim NewSeqDataList As List(Of cデータ_ガイドライン07_全体のまとめ_Seq)
    'プロパティ


    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_クライアントForm As Form
        Get
            Return クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ガイドラインボタン As Myガイドラインボタン
        Get
            Return クライアントForm.Myガイドラインボタン1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_アセスメントSelectList As ComboBox
        Get
            Return クライアントForm.cmbアセスメント作成日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_認定調査SelectList As ComboBox
        Get
            Return クライアントForm.cmb認定調査実施日
        End Get
    End Property

    Sub New()
        クライアントForm = New fガイドライン07_全体のまとめ
        AddHandler_Sub()


        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim mList As List(Of cItemData) = CreateControlList()
        SetContextMenu(DB_TBL_NAME, mList, "")
        mData = New cデータ_ガイドライン07_全体のまとめ_Main(mList, DB_TBL_NAME)

    End Sub

    Public Overrides ReadOnly Property PropData As Abstractデータ_アセスメント_ガイドライン
        Get
            Return mData
        End Get
    End Property
    ''' <summary>
    ''' Besides what the base toggles, the print button, survey-date combo, both action buttons and
    ''' the summary box are switched together.
    ''' </summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)

        With クライアントForm
            .btn印刷.Enabled = isEnabled
            .cmb認定調査実施日.Enabled = isEnabled
            .btn特記事項収集.Enabled = isEnabled
            .btn人の3面.Enabled = isEnabled
            .txt全体のまとめ.Enabled = isEnabled
        End With
    End Sub
    Public Overrides Function InvokeClearData() As Boolean
        'claer
        With クライアントForm

            .txt全体のまとめ.Text = ""

        End With

        Return MyBase.InvokeClearData()
    End Function
    Public Overrides Sub InvokeData2Screen()
        'claer
        With クライアントForm

            .txt全体のまとめ.Text = ""


            ' Pieces are appended in list order with nothing between them, so the list order must
            ' match the numbering set in InvokeScreen2Data.
            If mData.Seqデータリスト IsNot Nothing Then
                For Each sData As cデータ_ガイドライン07_全体のまとめ_Seq In mData.Seqデータリスト
                    .txt全体のまとめ.Text &= sData.全体のまとめ_特記事項
                Next
            End If


        End With

        MyBase.InvokeData2Screen()
    End Sub
    Public Overrides Function InvokeScreen2Data() As Boolean

        ' If the base step fails, nothing is split and NewSeqDataList keeps its previous contents.
        If MyBase.InvokeScreen2Data = False Then Return False

        mData.特記事項 = クライアントForm.txt全体のまとめ.Text

        ' Index 0 stays empty and pieces start at 1. For a 2500-character text, i takes 1, 1001
        ' and 2001; the first two give 1000 characters each, and at 2001 the test 3001 >= 2500
        ' takes the remaining 500. An empty text skips the loop and leaves no pieces.
        Dim strTmp As String

        strTmp = mData.特記事項
        '分割用の配列作成
        Dim StrList(0) As String
        '全体のまとめ
        For i As Integer = 1 To Len(strTmp) Step 1000
            ReDim Preserve StrList(UBound(StrList) + 1)
            If i + 1000 >= Len(strTmp) Then
                StrList(UBound(StrList)) = Mid(strTmp, i)
            Else
                StrList(UBound(StrList)) = Mid(strTmp, i, 1000)
            End If

        Next

        NewSeqDataList = New List(Of cデータ_ガイドライン07_全体のまとめ_Seq)


        ' Each piece copies the owner keys from the main data and takes its array index as its
        ' sequence number, 1 for the first piece.
        For i As Integer = 1 To StrList.Length - 1
            Dim sdata As New cデータ_ガイドライン07_全体のまとめ_Seq
            sdata.FK_利用者 = mData.FK_利用者
            sdata.氏名 = mData.氏名
            sdata.登録seq番号 = mData.登録seq番号
            sdata.全体のまとめ_Seq = i
            sdata.全体のまとめ_特記事項 = StrList(i)
            NewSeqDataList.Add(sdata)
        Next
        Return True

    End Function
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        If MyBase.InvokeSaveData(isNew) = True Then
            ' Pieces are saved only after the base save succeeds, and they come from the most
            ' recent InvokeScreen2Data.
            mData.SaveSequences(NewSeqDataList, True)
            Return True
        Else
            Return False
        End If
    End Function

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        With クライアントForm
            AddHandler .cmb認定調査実施日.SelectedIndexChanged, AddressOf Event_値変更
            AddHandler .btn人の3面.Click, AddressOf クライアントForm_人の３面_Click
            AddHandler .txt全体のまとめ.TextChanged, AddressOf Event_値変更
            AddHandler .btn特記事項収集.Click, AddressOf クライアントForm_特記事項収集_Click
        End With
    End Sub

    Private Sub クライアントForm_人の３面_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            ' The button text holds the show/hide state. Showing halves the summary group: after a
            ' hide, 385 becomes 192 because CInt rounds 192.5 to even. It then stacks the extra
            ' group and the two lower groups 10 pixels apart and enlarges the panel with scrolling
            ' on, while hiding restores the fixed sizes.
            If .btn人の3面.Text = "「人の３面」を表示" Then
                '人の3面を表示
                .gb全体のまとめ.Height = CInt(.gb全体のまとめ.Height / 2)
                .txt全体のまとめ.Height = 140
                .gb人の３面.Visible = True
                .gb人の３面.Top = .gb全体のまとめ.Top + .gb全体のまとめ.Height + 10
                .gb安全確保.Top = .gb人の３面.Top + .gb人の３面.Height + 10
                .gb権利擁護.Top = .gb安全確保.Top
                .btn人の3面.Text = "「人の３面」を非表示"
                .PanelMain.Height = 700
                .Panel1.AutoScroll = True
            Else
                '人の3面を非表示
                .gb全体のまとめ.Height = 385
                .txt全体のまとめ.Height = 333
                .gb人の３面.Visible = False
                .gb安全確保.Top = .gb全体のまとめ.Top + .gb全体のまとめ.Height + 10
                .gb権利擁護.Top = .gb安全確保.Top
                .btn人の3面.Text = "「人の３面」を表示"
                .PanelMain.Height = 475
                .Panel1.AutoScroll = False
            End If
        End With
    End Sub

    Private Sub クライアントForm_特記事項収集_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Dlg As New Dlgガイドライン_全体のまとめ(mData.登録seq番号)
        Dlg.ShowDialog(クライアントForm)
        ' On OK, the dialog text either replaces the summary or is appended to it, and in both
        ' cases it is cut to the box's MaxLength.
        If Dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            With クライアントForm
                If Dlg.FlgOverWrite = True Then
                    .txt全体のまとめ.Text = Left(Dlg.Str, .txt全体のまとめ.MaxLength)
                Else
                    .txt全体のまとめ.Text = Left(.txt全体のまとめ.Text & Dlg.Str, .txt全体のまとめ.MaxLength)
                End If
            End With
        End If
        Dlg.Dispose()

    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function


End Class
