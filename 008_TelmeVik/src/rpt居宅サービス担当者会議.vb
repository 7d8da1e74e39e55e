''' <summary>
''' Builds the printable "key points of the service staff meeting" report from meeting data and care
''' plan 1 data, filling all controls in the constructor. The header, user name, creator, meeting
''' date, time and place, footer office name and consent subreport are set first. The four
''' discussion texts are then split into lines and loaded into a two-column table subreport built by
''' コントロール1, spread across pages. Attendee names and seal boxes fill nine fixed text boxes, with
''' SyusekiSyaTxt choosing each name's font size.
''' </summary>
Public Class rpt居宅サービス担当者会議

    Inherits FcReports.AbstractRptFc標準フォーマット_横_HF無し


    Dim PageFooter_Format_count As Integer = 0

    Public Sub New(Optional ByVal c担当者会議 As cデータ_サービス担当者会議 = Nothing, Optional ByVal c計画書1 As cデータ_計画書_計画書1 = Nothing, Optional ByVal Is署名捺印欄計画書1のみ As Boolean = False)
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
        If c担当者会議 Is Nothing Then
            'データが取得できていない場合、さらに、コンストラクタを呼び元にthrowしても、Base側のコンストラクタでcatchされ内容が空で呼ばれるため、ここでthrowはまずい
            Exit Sub
        End If
        If c計画書1 Is Nothing Then
            'データが取得できていない場合、さらに、コンストラクタを呼び元にthrowしても、Base側のコンストラクタでcatchされ内容が空で呼ばれるため、ここでthrowはまずい
            Exit Sub
        End If

        With c担当者会議
            Me.txtH_タイトル.Text = "サービス担当者会議の要点"
            Me.txtH_見出し1.Text = "第４表"

            ' The date box is hidden only when the blank-date print setting is off and no date is
            ' stored; otherwise it shows either the formatted date or a blank fill-in template.
            If Not (PropRes.印刷設定_居宅サービス計画_枠外作成年月日_未入力でも印刷 OrElse mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) = False) Then
                Me.txtH_作成年月日.Visible = False
            Else
                If mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
                    Me.txtH_作成年月日.Text = "作成年月日　　　年　　月　　日"
                Else
                    Me.txtH_作成年月日.Text = "作成年月日　" & fc.d日付関係.和暦YMD(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, False)
                End If
            End If

            Dim sName As String = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(.FK_利用者).simei, 0)
            ' Names over 8 characters print in 8pt on two lines, split after the first space or
            ' else after the 8th character. For example, a 10-character name with a space at
            ' position 4 prints the first 4 characters (space included) on line one and the other
            ' 6 on line two.
            If Len(sName) > 8 Then
                Dim sp As Integer = 0
                If InStr(sName, " ") > 0 Then
                    sp = InStr(sName, " ")
                Else
                    sp = 8
                End If
                txt利用者.Font = New Font("ＭＳ ゴシック", 8)
                txt利用者.Text = Mid(sName, 1, sp) & vbCrLf & Mid(sName, sp + 1)
                txt利用者.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
            Else
                txt利用者.Font = New Font("ＭＳ ゴシック", 11)
                txt利用者.Text = sName
                txt利用者.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
            End If

            '担当者略称未入力のため
            For Each c As cデータ_ログイン In mCashManager.mSyokuinJoho
                ' Takes the first active staff member whose code matches the plan's creator code;
                ' if none matches, the label keeps its designer text.
                If Not c Is Nothing Then
                    If c.IsYuko Then
                        If c計画書1.計画作成者コード = c.SyokuinCode Then
                            Me.lbl作成者.Text = c.Sei & "  " & c.Mei
                            Exit For
                        End If
                    End If
                End If
            Next

            If Not mAdo.isNullDate(.開催日) Then
                Me.lbl開催日.Text = fc.d日付関係.和暦YMD(.開催日, False)
            End If
            Me.lbl開催場所.Text = .場所

            Dim StartTime As String = ""
            If Not mAdo.isNullDate(.開始時間) Then
                StartTime = fc.d日付関係.時間HM(.開始時間, False)
            End If
            Dim FinishTime As String = ""
            If Not mAdo.isNullDate(.終了時間) Then
                FinishTime = fc.d日付関係.時間HM(.終了時間, False)
            End If
            ' The end time is appended only when a start time exists, so an end time alone is
            ' never printed.
            If StartTime <> "" Then
                Me.lbl開催時間.Text = StartTime & " ～ "
                If FinishTime <> "" Then
                    Me.lbl開催時間.Text = Me.lbl開催時間.Text & FinishTime
                End If
            End If

            Me.lbl開催回数.Text = .回数 & " 回目"

            Dim 事業所名 As String = ""
            Dim 事業所番号 As String = ""
            Dim 郵便番号 As String = ""
            Dim 住所 As String = ""
            Dim 電話番号 As String = ""

            mCashManager.Get自社情報_JigyosyoNo(43, 事業所番号, 事業所名, 郵便番号, False, False, 住所, 電話番号)

            Me.Txtフッタ左.Text = "居宅介護支援事業者："
            ' Appends the name of the first office that has a key, handles service 43 and has the
            ' same office number as the plan's support office; if none matches, only the caption
            ' prints.
            For Each c As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
                If Not c Is Nothing Then
                    If c.PK_サービス事業者 <> "" Then
                        If c.GetTantoService(43) = True Then
                            If c計画書1.支援事業所_番号 = c.事業所番号 Then
                                Me.Txtフッタ左.Text += c.GetKobetuMeisyo(43)
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
            Me.Txtフッタ左.Visible = True

            ' Cases 0 and 2 attach the same consent subreport, case 3 hides the area, and any
            ' other value leaves it visible with no report attached.
            If Is署名捺印欄計画書1のみ = False Then
                Me.sr_同意欄.Visible = True
                Select Case PropIni.計画書_居宅_署名欄
                    '無し
                    Case 0
                        Dim sr同意 As New rpt_s居宅サービス居閏_同意欄_同意(PropRes.Dlg計画書_利用者同意欄の文章)
                        Me.sr_同意欄.Report = sr同意

                        '半分
                    Case 2
                        Dim sr同意 As New rpt_s居宅サービス居閏_同意欄_同意(PropRes.Dlg計画書_利用者同意欄の文章)
                        Me.sr_同意欄.Report = sr同意

                        '有り
                    Case 3
                        Me.sr_同意欄.Visible = False
                End Select
            End If


            '“検討した項目”、“検討内容”、“結論”、“残された課題”
            Dim 項目 As String() = m印刷処理.MakeSentence(.検討した項目, 60, vbCrLf, False)
            Dim 内容 As String() = m印刷処理.MakeSentence(.検討内容, 60, vbCrLf, False)
            Dim 結論 As String() = m印刷処理.MakeSentence(.結論, 60, vbCrLf, False)
            Dim 残課 As String() = m印刷処理.MakeSentence(.残された課題, 60, vbCrLf, False)

            Dim 課題 As String()() = {項目, 内容, 結論, 残課}
            Dim 項目見出し As String() = {" 検討した項目", " 検討内容", " 結論", " 残された課題"}

            '表作成
            Dim before折返し回数 As Integer
            '1行の最大桁数
            Dim TATE_LEN As Integer = 25
            '1行の最大桁数(継続改行後)
            Dim TATE_LEN_next As Integer = 32
            Dim 行数 As Integer = 0
            Dim tatesu_max As Integer = TATE_LEN
            Dim 項目見出しName As String
            Dim t As FcReports.rpt_sテーブル = Me.コントロール1(0.1F)
            For i課題項目 As Integer = 0 To 課題.Length - 1
                ' Arrays of up to 5 entries are extended to 6, so each section has at least five
                ' printable lines after index 0.
                If 課題(i課題項目).Length <= 5 Then
                    ReDim Preserve 課題(i課題項目)(5)
                End If
                '空要素を埋める(そのままにするとSplit時に配列がずれてしまう)
                For 空i As Integer = 1 To 課題(i課題項目).Length - 1
                    ' Blank entries become a single space so that every joined line keeps its own
                    ' row and line counts stay aligned with the page arithmetic.
                    If 課題(i課題項目)(空i) Is Nothing OrElse 課題(i課題項目)(空i) = "" Then
                        課題(i課題項目)(空i) = " "
                    End If
                Next
                before折返し回数 = 0
                項目見出しName = 項目見出し(i課題項目)
                ' The first page holds 25 lines and later pages 32. The whole rest of a section
                ' goes into one row if it fits; otherwise only the lines that fit go in, marked
                ' "True" for a page break. Example: 30 lines on an empty first page gives 25 lines
                ' with a break, then the remaining 5 on the next page.
                While before折返し回数 < 課題(i課題項目).Length - 1
                    ' The test is strict, so a section that exactly fills the page still takes the
                    ' break branch and starts the next page.
                    If 行数 + 課題(i課題項目).Length - 1 - before折返し回数 < tatesu_max Then
                        'まだ納まる場合
                        t._AddRowデータ(項目見出しName, String.Join(vbCrLf, 課題(i課題項目), before折返し回数 + 1, 課題(i課題項目).Length - 1 - before折返し回数), "")

                        行数 += 課題(i課題項目).Length - 1 - before折返し回数
                        before折返し回数 += 課題(i課題項目).Length - 1 - before折返し回数

                    Else
                        t._AddRowデータ(項目見出しName, String.Join(vbCrLf, 課題(i課題項目), before折返し回数 + 1, tatesu_max - 行数), "True")

                        before折返し回数 += tatesu_max - 行数
                        行数 = 0
                        tatesu_max = TATE_LEN_next
                    End If
                    項目見出しName = ""
                End While
            Next
            ' Clears the break marker on the final row so the table never ends with a forced page
            ' break.
            If 0 < t.データ.Rows.Count Then
                With t.データ
                    .Rows(.Rows.Count - 1).Item("PageBreak") = ""
                End With
            End If

            'DataSource 作成
            Me.sr_担当者会議.Report = t

            Dim z出席者() As DataDynamics.ActiveReports.TextBox = _
                {txt出席者1, Me.txt出席者2, Me.txt出席者3, Me.txt出席者4, Me.txt出席者5, Me.txt出席者6, Me.txt出席者7, Me.txt出席者8, Me.txt出席者9}
            Dim i As Integer = 0
            ' The loop reads names(0) through names(8), one per text box, so the padded array must
            ' hold nine entries.
            Dim names() As String = fc.s文字関係.RedimPreserve(Split(.出席者, vbCr), 8)
            For Each txt As DataDynamics.ActiveReports.TextBox In z出席者
                txt.Text = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, names(i), 0)
                Call SyusekiSyaTxt(txt)
                i += 1
            Next


            Dim z捺印() As DataDynamics.ActiveReports.TextBox = _
                {txt出席者捺印1, Me.txt出席者捺印2, Me.txt出席者捺印3, Me.txt出席者捺印4, Me.txt出席者捺印5, Me.txt出席者捺印6, Me.txt出席者捺印7, Me.txt出席者捺印8, Me.txt出席者捺印9}
            For Each txt As DataDynamics.ActiveReports.TextBox In z捺印
                ' When seals are enabled, each box shows the seal mark with a solid left border;
                ' otherwise it is left empty.
                If PropIni.計画書_居宅_担当者会議出席者捺印 Then
                    txt.Text = "印"
                    txt.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
                Else
                    txt.Text = ""
                End If
            Next
        End With


    End Sub

    ''' <summary>
    ''' The item column is as wide as the attendee caption, and the text column spans the three
    ''' attendee header boxes. Row height grows to fit its text. The DataTable also carries a
    ''' PageBreak column that has no layout entry and is filled by the constructor's paging loop.
    ''' </summary>
    Private Function コントロール1(Optional ByVal 高さ As Single = 0.1F) As FcReports.rpt_sテーブル_細線用

        Dim レイアウト As New FcReports.c印刷関連.テーブル_レイアウト
        With レイアウト
            .行高さ_Detail = 高さ : .行高さ_Auto = True
        End With
        With レイアウト.列情報_Detail
            .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("項目名", Me.txtT会議出席者.Width, DataDynamics.ActiveReports.TextAlignment.Left, DataDynamics.ActiveReports.VerticalTextAlignment.Top, Nothing, 1, 0, Nothing, New DataDynamics.ActiveReports.PaddingEx(1)))
            .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("表示文字列", Me.txtH出席者1.Width + Me.txtH出席者2.Width + Me.txtH出席者3.Width, DataDynamics.ActiveReports.TextAlignment.Left, DataDynamics.ActiveReports.VerticalTextAlignment.Top, Nothing, 1, 0, Nothing, New DataDynamics.ActiveReports.PaddingEx(1)))
        End With
        Dim sテーブル As New DataTable

        With sテーブル.Columns
            .Add("項目名")
            .Add("表示文字列")
            .Add("PageBreak")
        End With
        Dim tb As New FcReports.rpt_sテーブル_細線用(sテーブル, レイアウト)


        Return tb
    End Function

    Private Sub SyusekiSyaTxt(ByRef txt As DataDynamics.ActiveReports.TextBox)
        ' Names longer than 18 characters drop to 9pt so they fit the box; shorter ones use 10pt.
        If Len(txt.Text) > 18 Then
            txt.Font = New Font("ＭＳ ゴシック", 9)
        Else
            txt.Font = New Font("ＭＳ ゴシック", 10)
        End If
    End Sub

End Class
