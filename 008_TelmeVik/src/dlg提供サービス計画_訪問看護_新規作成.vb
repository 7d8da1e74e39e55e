'------------------------------------------------------
'　作成したデータを新たに利用できるように
'　準備するためのオプション選択ダイアログ
'------------------------------------------------------
Public Class dlg提供サービス計画_訪問看護_新規作成
    ''' <summary>
    ''' 新規作成時に設定した作成日を親フォームに伝達するプロパティ
    ''' </summary>
    ''' <remarks></remarks>
    Public p新規作成日 As DateTime
    ''' <summary>
    ''' Loaded once in the constructor, newest 計画書番号 first. On page 2 the combo items are added in
    ''' the same order as this array, so OK_Button_Click can index it with cmb作成日1.SelectedIndex.
    ''' </summary>
    Private m基本情報List() As cデータ_提供サービス計画書_基本
    ''' <summary>
    ''' Loaded once in the constructor, ordered by 計画書番号 then 指示書番号, both descending. The combo
    ''' shows only a filtered subset of it, so OK_Button_Click finds the chosen entry by its
    ''' PK_指示書基準 key rather than by index.
    ''' </summary>
    Private m指示書List() As cデータ_提供サービス計画書_訪問看護指示書

    ''' <summary>
    ''' 新規作成時、指定月の計画書が必要な区分に設定された区分を呼び出し元親フォームに伝達するためのプロパティ
    ''' </summary>
    ''' <remarks></remarks>
    Public mSelected区分 As String

    ''' <summary>
    ''' Set by OK_Button_Click only when Run.PageNo is 2 and m基本情報List is non-empty; otherwise it
    ''' keeps its previous value.
    ''' </summary>
    Public p紐付け元_基本情報データ As cデータ_提供サービス計画書_基本
    ''' <summary>
    ''' Set by OK_Button_Click only when an entry in m指示書List has the selected key; if none matches,
    ''' it keeps its previous value.
    ''' </summary>
    Public p紐付け元_指示書データ As cデータ_提供サービス計画書_訪問看護指示書
    '新規作成区分
    ''' <summary>
    ''' 新規作成を行う区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum en計画書区分
        通常
        精神
    End Enum

    ''' <summary>
    ''' Only 医療保険用 and 精神用 are put into the page 6 combo; 介護保険用 is never offered here.
    ''' </summary>
    Public Enum en報告書区分
        介護保険用
        医療保険用
        精神用
    End Enum

    ''' <summary>
    ''' 選択した指示書の区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum en指示書種類
        通常_介護
        通常_医療
        特別
        精神
    End Enum

    ''' <summary>
    ''' Supplies the two choices in the combo for page 7 (情報提供書).
    ''' </summary>
    Public Enum en情報提供書区分
        市町村用
        保健所用
    End Enum

    ''' <summary>
    ''' データをコピーしますラジオボタン押下時に取得を試みるデータの個数
    ''' </summary>
    ''' <remarks></remarks>
    Private mDataCount As Integer = 0
    ''' <summary>
    ''' H26年度版新様式を現在使用中であることを示す内部フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private mIs計画書_H26年度新様式モード As Boolean

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="DataCount">複写モードで取得を試みるデータの個数</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal DataCount As Integer, Optional ByVal is計画書_H26年度版新様式モード As Boolean = False)

        ' この呼び出しはデザイナーで必要です。
        mDataCount = DataCount
        ' Both fields are set before InitializeComponent, so they are already available when the
        ' control state below is built from them.
        mIs計画書_H26年度新様式モード = is計画書_H26年度版新様式モード

        InitializeComponent()

        ' The copy radio button can only be used when the caller reports at least one copyable
        ' record.
        btn複写.Enabled = (0 < mDataCount)

        ' The creation date defaults to the current date and time. OK_Button_Click copies it into
        ' p新規作成日.
        Date作成日._My日付 = Now


        Dim Title As String = ""

        ' Reads the selected user's basic-info records with サービス区分 13.
        m基本情報List = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_基本)("T_サービス計画_提供_基本情報", _
                                                   String.Format("[FK_利用者] = '{0}' and [サービス区分] = '{1}'", mFirstCare_共通情報.Selected利用者Key, 13), _
                                                    "Order By [計画書番号] desc", _
                                                    "")
        ' Reads every 指示書 for the selected user, without a service-category filter. Only those
        ' whose FK_計画基準 matches a loaded basic-info record reach the combo.
        m指示書List = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護指示書)("T_サービス計画_提供_訪問看護指示書", _
                                                String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), _
                                                "Order By [計画書番号] desc , [指示書番号] desc", _
                                                "")

        ' Hidden by default; only pages 3 and 6, through s_指示書SelectedChanged, can show it.
        chk平成24年度版の旧様式で作成する.Visible = False
        lbl平成24年度版の旧様式で作成する.Visible = False

        ' Pages 0 and 1 get no selection list or category choice, and their title stays empty.
        ' Every other page fills cmb作成日1 first and then sets the page-specific options.
        Select Case Run.PageNo
            Case 0, 1
                grp区分選択.Visible = False
            Case Else

                '作成日コンボボックス
                Me.grp作成日.Visible = False
                Me.grp区分選択.Visible = True
                With cmb作成日1
                    .Text = ""
                    .Items.Clear()

                    ' Page 2 creates a 指示書, so the user picks the basic-info record it belongs to.
                    ' Every record is added, so combo positions match m基本情報List positions.
                    If 2 = Run.PageNo Then
                        '指示書の新規作成のときは指定基本情報の選択を設定
                        For Each m As cデータ_提供サービス計画書_基本 In m基本情報List
                            .Items.Add(New cComboData(Format(Null2Int(m.計画書番号), "0#") & "　" & fc.d日付関係.和暦YMD(m.計画基準日, False), CStr(m.PK_計画基準)))
                        Next
                        Me.grp選択リスト.Text = "対応する基本情報を選択"
                    Else
                        '指示書の新規作成以外のとき（つまり指示書を選択しないと作成できない帳票）指定指示書の選択を設定
                        For Each ms As cデータ_提供サービス計画書_訪問看護指示書 In m指示書List
                            ' Skips a 指示書 whose instruction period is incomplete when it has any
                            ' 点滴 date.
                            If ((isNullDate(ms.指示書期間_開始) OrElse isNullDate(ms.指示書期間_終了)) AndAlso (Not isNullDate(ms.点滴期間_開始) OrElse Not isNullDate(ms.点滴期間_終了))) Then
                                Continue For
                            End If
                            ' The inner loop only checks that the parent basic-info record exists.
                            ' Exit For adds each 指示書 at most once.
                            For Each m As cデータ_提供サービス計画書_基本 In m基本情報List
                                If m.PK_計画基準 = ms.FK_計画基準 Then
                                    Dim jikanStr As String = ""
                                    ' Only the case where both dates are empty gets the
                                    ' placeholder text. If just one is empty, the range is built
                                    ' with the empty date.
                                    If (isNullDate(ms.指示書期間_開始) AndAlso isNullDate(ms.指示書期間_終了)) Then
                                        jikanStr = "（指示期間未設定）"
                                    Else
                                        jikanStr = "(" & fc.d日付関係.和暦YMD(ms.指示書期間_開始, False) & "～" & fc.d日付関係.和暦YMD(ms.指示書期間_終了, False) & ")"
                                    End If
                                    ' The suffix characters appended here are what
                                    ' s_指示書SelectedChanged and OK_Button_Click search for with
                                    ' InStr. 特 shows the category choice, and 介 hides the
                                    ' old-format option.
                                    If ms._m指示書区分 = My訪問看護指示期間.en訪問看護指示書区分.特別指示書 Then
                                        jikanStr &= "特"
                                    End If
                                    If My訪問看護指示期間.en訪問看護指示書区分.精神指示書 = ms._m指示書区分 Then
                                        jikanStr &= "精"
                                    ElseIf My訪問看護指示期間.en訪問看護指示書区分.通常指示書 = ms._m指示書区分 Then
                                        If "医療" = ms.保険区分 Then
                                            jikanStr &= "医"
                                        Else
                                            jikanStr &= "介"
                                        End If
                                    End If
                                    .Items.Add(New cComboData(Format(Null2Int(ms.計画書番号), "0#") & "-" & Format(Null2Int(ms.指示書番号), "0#") & "　" & jikanStr, CStr(ms.PK_指示書基準)))
                                    Exit For
                                End If
                            Next
                        Next
                        Me.grp選択リスト.Text = "対応する指示書を選択"
                    End If
                End With
                ' Preselects the first item, which is the newest because of the descending sort.
                If cmb作成日1.Items.Count > 0 Then
                    cmb作成日1.SelectedIndex = 0
                End If

                Select Case Run.PageNo


                    Case 2

                        Title = "訪問看護指示書"

                        With cmb区分選択
                            .Items.Clear()
                            ' The internal key is CStr of the enum value, which is its numeric
                            ' text; 通常_介護 becomes "0". OK_Button_Click returns that text in
                            ' mSelected区分.
                            .Items.Add(New cComboData("指示書(介護保険・点滴指示含む)", CStr(en指示書種類.通常_介護)))
                            .Items.Add(New cComboData("指示書(医療保険・点滴指示含む)", CStr(en指示書種類.通常_医療)))
                            .Items.Add(New cComboData("特別指示書(点滴指示含む)", CStr(en指示書種類.特別)))
                            .Items.Add(New cComboData("精神指示書", CStr(en指示書種類.精神)))
                        End With

                    Case 3

                        Title = "訪問看護計画書"

                        With cmb区分選択
                            .Items.Clear()

                            .Items.Add(New cComboData("計画書", CStr(en計画書区分.通常)))
                            .Items.Add(New cComboData("精神計画書", CStr(en計画書区分.精神)))

                        End With

                        ' The category group starts hidden. The handler then shows it only when
                        ' the selected 指示書 is marked 特.
                        grp区分選択.Visible = False
                        ' The handler is attached only on pages 3 and 6. Calling it once applies
                        ' the initial selection's state before the user changes anything.
                        AddHandler cmb作成日1.SelectedIndexChanged, AddressOf s_指示書SelectedChanged
                        s_指示書SelectedChanged(cmb作成日1, Nothing)

                        If InStr(Convert.ToString(cmb作成日1.SelectedItem), "介") > 0 Then
                            chk平成24年度版の旧様式で作成する.Visible = False
                            lbl平成24年度版の旧様式で作成する.Visible = False
                        Else
                            chk平成24年度版の旧様式で作成する.Visible = True
                            lbl平成24年度版の旧様式で作成する.Visible = True
                        End If
                    Case 4

                        Title = "訪問看護記録書Ⅰ"

                        grp区分選択.Visible = False
                        ' With the category group hidden, the selection list is moved down by 25.
                        grp選択リスト.Top += 25

                    Case 6

                        Title = "訪問看護報告書"

                        With cmb区分選択
                            .Items.Clear()
                            .Items.Add(New cComboData("報告書(医療保険)", CStr(en報告書区分.医療保険用)))
                            .Items.Add(New cComboData("精神報告書", CStr(en報告書区分.精神用)))
                        End With
                        grp区分選択.Visible = False

                        AddHandler cmb作成日1.SelectedIndexChanged, AddressOf s_指示書SelectedChanged
                        s_指示書SelectedChanged(cmb作成日1, Nothing)

                        If InStr(Convert.ToString(cmb作成日1.SelectedItem), "介") > 0 Then
                            chk平成24年度版の旧様式で作成する.Visible = False
                            lbl平成24年度版の旧様式で作成する.Visible = False
                        Else
                            chk平成24年度版の旧様式で作成する.Visible = True
                            lbl平成24年度版の旧様式で作成する.Visible = True
                        End If

                    Case 5

                        Title = "訪問看護記録書Ⅱ"

                        grp区分選択.Visible = False
                        grp選択リスト.Top += 25

                    Case 7

                        Title = "訪問看護情報提供書"

                        With cmb区分選択
                            .Items.Clear()
                            .Items.Add(New cComboData("情報提供書　市町村宛", CStr(en情報提供書区分.市町村用)))
                            .Items.Add(New cComboData("情報提供書　保健所宛", CStr(en情報提供書区分.保健所用)))
                        End With


                End Select

        End Select

        ' On pages 0 and 1 Title is empty, so both captions show only the fixed text.
        Me.gbタイトル.Text = Title & "  新規作成時のオプション"
        Me.Text = Title & "の新規作成…"

    End Sub

    ''' <summary>
    ''' 指示書選択コンボの入力が変化したとき、区分選択コンボの表示/非表示を制御する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_指示書SelectedChanged(sender As Object, e As EventArgs)
        ' Converts the selected cComboData to text and checks for the 特 suffix added when the
        ' combo was built.
        If InStr(Convert.ToString(cmb作成日1.SelectedItem), "特") > 0 Then
            grp区分選択.Visible = True
        Else
            grp区分選択.Visible = False
        End If
        ' Selections marked 介 never offer the old-format option.
        If InStr(Convert.ToString(cmb作成日1.SelectedItem), "介") > 0 Then
            chk平成24年度版の旧様式で作成する.Visible = False
            lbl平成24年度版の旧様式で作成する.Visible = False
        Else
            chk平成24年度版の旧様式で作成する.Visible = True
            lbl平成24年度版の旧様式で作成する.Visible = True
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Blocks copying into the old format when the dialog was opened in H26 new-format mode. It
        ' returns without closing, so the user can change the choices.
        If Me.btn複写.Checked Then
            If Me.chk平成24年度版の旧様式で作成する.Checked Then
                If mIs計画書_H26年度新様式モード Then
                    MsgBox("平成26年度版新様式データを旧様式に複写できません。")
                    Exit Sub
                End If
            End If
        End If
        ' The three branches are checked in order. The empty-copy and missing-category checks
        ' leave the dialog open, and only the final branch closes it.
        If btn複写.Checked And mDataCount = 0 Then
            MsgBox("複写するデータが存在しません。")
        ElseIf (grp区分選択.Visible AndAlso -1 = cmb区分選択.SelectedIndex) AndAlso btn複写.Checked = False Then
            MsgBox("種類を選択してください")
        Else
            ' Any 介 selection is forced to the old format, even though the checkbox was hidden.
            If cmb作成日1.SelectedItem IsNot Nothing AndAlso 0 < InStr(DirectCast(cmb作成日1.SelectedItem, cComboData).ToString, "介") Then
                chk平成24年度版の旧様式で作成する.Checked = True
            End If

            ' DialogResult is set before the outputs are filled. The caller only reads them after
            ' Close returns.
            DialogResult = System.Windows.Forms.DialogResult.OK
            p新規作成日 = Date作成日._My日付
            Select Case Run.PageNo
                Case 0, 1
                Case 2
                    ' Relies on the combo order matching m基本情報List, which holds because page 2
                    ' adds every record.
                    If Not (m基本情報List Is Nothing) AndAlso m基本情報List.Length > 0 Then

                        p紐付け元_基本情報データ = m基本情報List(cmb作成日1.SelectedIndex)
                        If Me.grp区分選択.Visible AndAlso btn複写.Checked = False Then
                            Me.mSelected区分 = DirectCast(cmb区分選択.SelectedItem, cComboData).内部キー
                        End If

                    End If
                Case Else
                    ' Even when the combo selection is Nothing, the category below is still
                    ' captured if the group is visible.
                    If Not (m指示書List Is Nothing) AndAlso m指示書List.Length > 0 Then
                        If cmb作成日1.SelectedItem IsNot Nothing Then
                            ' The key is converted back to an integer and matched against
                            ' PK_指示書基準.
                            Dim key As Integer = fc.ToInt(DirectCast(cmb作成日1.SelectedItem, cComboData).内部キー, False)

                            For Each m As cデータ_提供サービス計画書_訪問看護指示書 In m指示書List
                                If m.PK_指示書基準 = key Then
                                    p紐付け元_指示書データ = m
                                    Exit For
                                End If
                            Next
                        End If

                        ' The category is returned only for new creation with the group visible;
                        ' in copy mode mSelected区分 is left untouched.
                        If Me.grp区分選択.Visible AndAlso btn複写.Checked = False Then
                            Me.mSelected区分 = DirectCast(cmb区分選択.SelectedItem, cComboData).内部キー
                        End If
                    End If
            End Select

            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closes without setting p新規作成日 or the linked data.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Copy mode clears and disables the category choice so it cannot be applied, and OK then skips
    ''' the category check. Switching back re-enables the group only if it is visible.
    ''' </summary>
    Private Sub RadioButton_Click(sender As Object, e As EventArgs) Handles btn複写.Click, btn新規作成.Click
        If btn複写.Checked Then
            If grp区分選択.Visible Then
                cmb区分選択.SelectedIndex = -1
                grp区分選択.Enabled = False
            End If
        Else
            If grp区分選択.Visible Then grp区分選択.Enabled = True
        End If
    End Sub
End Class
