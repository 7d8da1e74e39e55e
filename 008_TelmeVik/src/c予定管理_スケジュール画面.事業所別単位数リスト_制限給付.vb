' Owner-drawn paint handlers and event handlers for the schedule screen's per-office unit list,
' its calendar-format button, its activity count list and its monthly schedule list. Each visible
' row of the unit list has a button, a restriction-benefit button and a check box that share one
' zero-based position, and that position plus the list's _My行頭Index selects an entry in
' m事業所別_表示用単位数リスト. The row paint handler copies entry values onto the row's controls. The click
' and check handlers write edits back to both the display entry and the matching c単位数管理DB_データ
' record, choosing the plan or actual lists by mode. Edits that change billing set mIsNeed請求計算_プラン
' or mIsNeed請求計算_実績 before calling calc請求計算(True) and then set IsUpdate.
Imports System.Data.OleDb
Imports TelmeVik.c予定管理_スケジュール画面
Imports TelmeVik.fc.gグラフィック関係
Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

#Region "フォーム呼び出し"
#End Region

#Region "その他変数"


#End Region

#Region "クライアントFormイベント"
    ''' <summary>
    ''' 4.カレンダー
    ''' </summary>
    ''' <param name="g"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_btn表示形式_カレンダーPainting(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)
        ' IsNoDisp is ByRef and is set to True before any drawing, so the caller receives True on
        ' every path of this handler.
        IsNoDisp = True

        ' One is taken from each size so edge lines drawn at w or h fall on the last pixel inside
        ' the button; a width of 80 gives w = 79.
        Dim w As Integer = sender.Width - 1
        Dim h As Integer = sender.Height - 1

        Dim g3d As New xData.g3D_Data
        g3d.Isグラデーション = True
        g3d.開始_暗影色 = Color.FromArgb(213, 218, 222)
        g3d.終了_明影色 = Color.FromArgb(228, 232, 235)
        g3d.文字色 = Color.Black
        g3d.文字列 = "カレンダー表示"
        ' Selected state uses a flat gray face with white text and fills the full size (w + 1, h +
        ' 1) with no outline.
        If Status = en.ボタン_表示状態.選択 Then
            g3d.Isグラデーション = False
            g3d.表面色 = Color.FromArgb(192, 192, 192)
            g3d.明影色 = Color.FromArgb(128, 128, 128)
            g3d.文字色 = Color.White
            fc.gグラフィック関係.draw3Dボタン(g, 0, 0, w + 1, h + 1, g3d)
        ElseIf Status = en.ボタン_表示状態.無効 Then
            g3d.Isグラデーション = False
            g3d.表面色 = Color.White
            g3d.明影色 = Color.White
            g3d.暗影色 = Color.White
            g3d.文字色 = Color.FromArgb(200, 200, 200)
            fc.gグラフィック関係.draw3Dボタン(g, 0, 0, w + 1, h + 1, g3d)
            fc.gグラフィック関係.draw直線(g, 0, h, w, h, Color.FromArgb(106, 104, 105), 1)
            fc.gグラフィック関係.draw直線(g, w, 1, w, h, Color.FromArgb(106, 104, 105), 1)
        Else
            ' Normal state draws the gradient to w, h, outlines it in white, then adds the same
            ' dark bottom and right edge lines.
            fc.gグラフィック関係.draw3Dボタン(g, 0, 0, w, h, g3d)
            fc.gグラフィック関係.draw四角形(g, 0, 0, w, h, Color.White, 1)
            fc.gグラフィック関係.draw直線(g, 0, h, w, h, Color.FromArgb(106, 104, 105), 1)
            fc.gグラフィック関係.draw直線(g, w, 1, w, h, Color.FromArgb(106, 104, 105), 1)
        End If
    End Sub

    ''' <summary>
    ''' Paints one row of the per-office unit list, and also updates that row's restriction-benefit
    ''' button and check box from the row's data. The row position comes from the button name and
    ''' the data entry from cd.内部キー, taken as an integer index into m事業所別_表示用単位数リスト.
    ''' </summary>
    Private Sub dispListサービス種類_事業所別単位数リスト(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)
        IsNoDisp = True

        Dim obj As cComboData
        obj = DirectCast(cd, cComboData)

        Dim bc_map As Color = Color.FromArgb(236, 240, 244)
        Dim bc_do As Color = Color.FromArgb(247, 249, 252)
        Dim sen As Color = Color.FromArgb(235, 235, 235)
        Dim bc_bo As Color = Color.FromArgb(203, 203, 203)
        Dim bc_ne As Color = Color.FromArgb(192, 192, 192)
        ' Only the background changes with state. Selected becomes solid gray 192 and focus
        ' becomes solid light blue. Normal and disabled keep the default pale gradient.
        Select Case Status
            Case en.ボタン_表示状態.通常
            Case en.ボタン_表示状態.選択
                bc_map = bc_ne
                ' bc_map is reassigned first, so copying it into bc_do makes both gradient ends
                ' the same colour, giving a flat fill.
                bc_do = bc_map
            Case en.ボタン_表示状態.フォーカス
                bc_map = Color.FromArgb(225, 241, 253)
                bc_do = bc_map
            Case en.ボタン_表示状態.無効
                bc_map = bc_map
                bc_do = bc_map
        End Select
        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 1, sender.Width, sender.Height - 1, bc_map, bc_do)
        fc.gグラフィック関係.draw直線(g, 0, sender.Height - 1, sender.Width, sender.Height - 1, bc_bo, 1)
        fc.gグラフィック関係.draw直線(g, 0, 0, sender.Width, 0, sen, 1)

        Dim y As Integer = 0
        Dim x As Integer = 0
        Dim cr_moji As Color = Color.Black

        ' With an empty key only the background and the two border lines are drawn, and the row's
        ' controls are left untouched.
        If Not obj.内部キー = "" Then

            Dim index As Integer
            ' The digits after "MyButton" give the one-based row position; "MyButton3" yields "3"
            ' and then index 2.
            index = ToInt(Mid(sender.Name, Len("MyButton") + 1), False) - 1

            Dim wData As c表示用_事業所別単位数 = m事業所別_表示用単位数リスト(ToInt(obj.内部キー, False))
            With wData

                '列情報
                If 0 <= index And index < m優先ボタン_List.Length Then
                    m優先ボタン_List(index).Visible = False
                    m制限給付ボタン_List(index)._My文字列 = ""
                    If Not isNullInt(.単位数_給付管理) Then
                        ' The restriction value is formatted with thousands separators through the
                        ' fixed-width helper, and Trim then strips padding so the right alignment
                        ' set next decides the text position.
                        m制限給付ボタン_List(index)._My文字列 = s文字関係.To文字列_半角文字数桁固定(Format(.単位数_給付管理, "##,###"), 5, True)
                    End If
                    m制限給付ボタン_List(index)._My文字列 = Trim(m制限給付ボタン_List(index)._My文字列)
                    m制限給付ボタン_List(index)._My文字表示位置 = en.文字列表示位置.右寄せ
                    ' The restriction button is hidden for service types 31 and 34, and for users
                    ' flagged as the company's own.
                    m制限給付ボタン_List(index).Visible = If(.サービス種類 = 31 OrElse .サービス種類 = 34 OrElse m請求計算情報.保険証情報.Is自社の利用者, False, True)
                    m制限給付ボタン_List(index).Refresh()

                    With m実施チェックボックス_List(index)
                        ' The checkbox is hidden before a changed Checked is set. The CheckedChanged
                        ' handler exits while the box is invisible, so redrawing a row never writes a
                        ' check back to the data or sets IsUpdate. An unchanged box stays shown: hiding
                        ' it over the row repaints the row, which would hide it again.
                        If .Checked <> If(Is居宅支援モード, wData.実施チェック, If(Me.Isプラン, wData.受取チェック, wData.サービス提供_実績確認)) Then .Visible = False
                        ' The source flag depends on mode: 実施チェック in home-care support mode,
                        ' otherwise 受取チェック for plans and サービス提供_実績確認 for actuals. The check box
                        ' handler writes back to the same three fields.
                        If Is居宅支援モード Then
                            .Checked = wData.実施チェック
                        Else
                            If Me.Isプラン Then
                                .Checked = wData.受取チェック
                            Else
                                .Checked = wData.サービス提供_実績確認
                            End If
                        End If
                        ' The box is shown in actual mode or service-provision mode, and hidden
                        ' otherwise.
                        .Visible = If(Not Me.Is実績 AndAlso Not Isサービス提供モード, False, True)
                        ' Brought to the front so the box stays above the painted row button.
                        .BringToFront()
                    End With
                End If

                '名前情報
                Select Case Status
                    ' All four states draw the same text; state only affected the background
                    ' above.
                    Case en.ボタン_表示状態.通常, en.ボタン_表示状態.選択, en.ボタン_表示状態.フォーカス, en.ボタン_表示状態.無効
                        y = 2
                        ' A 10 by 10 swatch at (2, 2) is filled with the colour PropIni gives for
                        ' the service type.
                        cr_moji = PropIni.SS_FaceColor(wData.サービス種類, en.定義_透明度.不透明, False)
                        x = 2
                        fc.gグラフィック関係.draw四角形_塗りつぶし(g, x, y, x + 10, y + 10, cr_moji, cr_moji, 1)

                        cr_moji = Color.Black
                        x = 14
                        ' Names containing "・随時" are drawn in three pieces at fixed columns: the
                        ' text before "・" at x 14, "・" at x 62 and "随時" at x 72.
                        If InStr(wData.短縮_サービス種類名, "・随時") > 0 Then
                            fc.gグラフィック関係.draw文字列(g, x, y, s文字関係.Mid_指定文字直前まで(wData.短縮_サービス種類名, "・"), cr_moji)
                            x += 48
                            fc.gグラフィック関係.draw文字列(g, x, y, "・", cr_moji)
                            x += 10
                            fc.gグラフィック関係.draw文字列(g, x, y, "随時", cr_moji)
                        Else
                            fc.gグラフィック関係.draw文字列(g, x, y, wData.短縮_サービス種類名, cr_moji)
                        End If

                        x = 100
                        fc.gグラフィック関係.draw文字列(g, x, y, wData.事業所番号, cr_moji)

                        x = 184
                        Dim s As String
                        ' The office name is cut to 40 half-width characters before drawing at x
                        ' 184.
                        s = s文字関係.Mid_半角文字数指定(wData.事業所名, 40, True)
                        ' The office matching m提供票_指定表示優先事業所_FK_事業所 is drawn in bold MS Gothic 9.
                        If Me.m提供票_指定表示優先事業所_FK_事業所 = wData.FK_事業所番号 Then
                            fc.gグラフィック関係.draw文字列(g, x, y, s, cr_moji, "ＭＳ ゴシック", 9, True)
                        Else
                            fc.gグラフィック関係.draw文字列(g, x, y, s, cr_moji)
                        End If

                        Dim pKENG As Integer = 10
                        Dim s給付対象単位数 As String
                        Dim cr_給付対象単位数 As Color = Color.Black
                        Dim m As Integer

                        ' Column positions are fixed pixels shifted by pKENG; the first number
                        ' lands at 432 - 10 + 10 = 432.
                        x = 432 - pKENG
                        s給付対象単位数 = "      "

                        cr_moji = Color.Black

                        x += 10

                        ' In actual mode the row shows the plan's 訪通_当月単位数, a comparison sign,
                        ' then the actual units. The plan value comes from the first plan record
                        ' with the same service type and office, or 0 when none matches or the
                        ' list is Nothing.
                        If Is実績 Then

                            '訪通_当月単位数
                            Dim m_wプラン_当月単位数 As Integer = 0
                            If m請求計算情報.DB単位数管理プラン_リスト IsNot Nothing Then
                                For Each wScDB2 As c単位数管理DB_データ In m請求計算情報.DB単位数管理プラン_リスト
                                    If ToInt(wScDB2.サービス種類コード, False) = wData.サービス種類 _
                                        AndAlso wScDB2.FK_サービス提供事業所番号 = wData.FK_事業所番号 Then
                                        m_wプラン_当月単位数 = wScDB2.訪通_当月単位数
                                        Exit For
                                    End If
                                Next
                            End If

                            ' Right of six spaces plus the text right-aligns it in six characters;
                            ' 1234 becomes "1,234" and then " 1,234".
                            fc.gグラフィック関係.draw文字列(g, x, y, Right("      " & String.Format("{0:##,##0}", m_wプラン_当月単位数), 6), cr_moji)

                            ' If plan exceeds actual the sign is ">" and actual is drawn green; if
                            ' plan is lower it is "<" in red; if equal, "=" in black. For example
                            ' plan 500 and actual 600 give "<" with 600 in red.
                            Dim s大于小于イコール As String = "="
                            If m_wプラン_当月単位数 > .単位数_予定分または実績分 Then
                                s大于小于イコール = ">"
                                cr_給付対象単位数 = Color.FromArgb(0, 128, 0)
                            ElseIf m_wプラン_当月単位数 < .単位数_予定分または実績分 Then
                                s大于小于イコール = "<"
                                cr_給付対象単位数 = Color.FromArgb(192, 0, 0)
                            End If
                            x = 484 - pKENG
                            fc.gグラフィック関係.draw文字列(g, x, y, s大于小于イコール, cr_moji)

                            x = 490 - pKENG
                            fc.gグラフィック関係.draw文字列(g, x, y, Right("      " & String.Format("{0:##,##0}", .単位数_予定分または実績分), 6), cr_給付対象単位数)
                        Else
                            ' In plan mode only the scheduled units are drawn, black, at the first
                            ' number column.
                            fc.gグラフィック関係.draw文字列(g, x, y, Right("      " & String.Format("{0:##,##0}", .単位数_予定分または実績分), 6), cr_給付対象単位数)
                        End If


                        x = 544 - pKENG
                        fc.gグラフィック関係.draw文字列(g, x, y, Right("      " & String.Format("{0:##,##0}", .単位数_国保請求), 6), cr_moji)

                        ' A null 給付管理 value leaves the six-space placeholder, so the column stays
                        ' blank.
                        If Not isNullInt(.単位数_給付管理) Then
                            s給付対象単位数 = Right("      " & String.Format("{0,6:##,##0}", .単位数_給付管理), 6)
                        End If
                        x = 596 - pKENG
                        fc.gグラフィック関係.draw文字列(g, x, y, s給付対象単位数, cr_moji)

                        x = 626
                        ' Excess within the limit is total excess minus out-of-limit excess; 300 -
                        ' 100 = 200, which is positive and drawn in bold red.
                        m = .単位数_超過分 - .単位数_超過分_限度対象外
                        If 0 < m Then
                            cr_moji = Color.FromArgb(192, 0, 0)
                            fc.gグラフィック関係.draw文字列(g, x, y, Right("      " & String.Format("{0:##,##0}", m), 6), cr_moji, "ＭＳ ゴシック", 9, True)
                        Else
                            fc.gグラフィック関係.draw文字列(g, x, y, Right("      " & String.Format("{0:##,##0}", m), 6), cr_moji)
                        End If

                        x = 665
                        ' Out-of-limit excess is shown in angle brackets, so 50 becomes "<50>" and
                        ' then "  <50>". A positive value is red but not bold.
                        m = .単位数_超過分_限度対象外
                        If 0 < .単位数_超過分_限度対象外 Then
                            cr_moji = Color.FromArgb(192, 0, 0)
                            fc.gグラフィック関係.draw文字列(g, x, y, Right("      " & String.Format("<{0:###0}>", m), 6), cr_moji, "ＭＳ ゴシック", 9, False)
                        Else
                            fc.gグラフィック関係.draw文字列(g, x, y, Right("      " & String.Format("<{0:###0}>", m), 6), cr_moji)
                        End If


                End Select
            End With
        End If
    End Sub


    Private Sub クライアントForm_事業所別単位数リストPainting(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)
        ' The unit list paint event delegates all work to the shared row painter.
        Call dispListサービス種類_事業所別単位数リスト(sender, g, Status, cd, IsNoDisp, g3dList)
    End Sub


    ''' <summary>
    ''' Toggles display of actual counts on the provision-sheet view, repaints it, and stores the
    ''' choice in PropIni.
    ''' </summary>
    Private Sub クライアントForm_chk実績回数を表示_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm.Myビュー_提供票1
            .Is実回数の表示 = DirectCast(sender, CheckBox).Checked
            .Refresh()
            PropIni.Is提供票画面の実績回数の表示 = .Is実回数の表示
        End With
    End Sub

    ''' <summary>
    ''' Writes a row check box change back to the display entry and to the first matching billing
    ''' record.
    ''' </summary>
    Private Sub クライアントForm_chk実施チェック_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim wObj As CheckBox = DirectCast(sender, CheckBox)
        Dim i As Integer
        Dim index As Integer

        If wObj.Visible = False Then Exit Sub

        ' The box is located by identity in m実施チェックボックス_List, and its position is the row offset.
        For i = 0 To m実施チェックボックス_List.Length - 1

            If wObj.Equals(m実施チェックボックス_List(i)) Then
                Dim index_sa As Integer
                ' Adds the list's top row so scrolled rows map correctly; a top of 5 and box
                ' position 2 give entry 7.
                index_sa = クライアントForm.lst事業所別_単位数._My行頭Index
                index = index_sa + i
                If 0 <= index And index < m事業所別_表示用単位数リスト.Length Then

                    Dim wb As c請求_月単位情報 = m請求計算情報.DB月単位情報_プラン
                    Dim wDB As List(Of c単位数管理DB_データ) = m請求計算情報.DB単位数管理プラン_リスト
                    ' Actual mode switches both the record list and the monthly info to the actual
                    ' side.
                    If Me.Is実績 Then
                        wDB = m請求計算情報.DB単位数管理実績_リスト
                        wb = m請求計算情報.DB月単位情報_実績
                    End If

                    Dim data As c単位数管理DB_データ
                    For Each data In wDB
                        With data
                            If .FK_サービス提供事業所番号 = m事業所別_表示用単位数リスト(index).FK_事業所番号 _
                                AndAlso ToInt(.サービス種類コード, False) = m事業所別_表示用単位数リスト(index).サービス種類 Then
                                ' The stored record flag is "1" when checked and "" when cleared,
                                ' in the field that matches the mode read in painting.
                                If Is居宅支援モード Then
                                    m事業所別_表示用単位数リスト(index).実施チェック = wObj.Checked
                                    .実績回収 = IIf(wObj.Checked, "1", "")
                                Else
                                    If Me.Isプラン Then
                                        m事業所別_表示用単位数リスト(index).受取チェック = wObj.Checked
                                        .プラン受取 = IIf(wObj.Checked, "1", "")
                                    Else
                                        m事業所別_表示用単位数リスト(index).サービス提供_実績確認 = wObj.Checked
                                        .サービス提供_実績回収 = IIf(wObj.Checked, "1", "")
                                    End If
                                End If
                                ' Only the first record matching office and service type is
                                ' updated, and IsUpdate is set for that change.
                                Me.IsUpdate = True
                                Exit For
                            End If
                        End With
                    Next
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens the restriction-benefit dialog for one row, stores its result, and recalculates
    ''' billing. The digits after "btn制限給付" give the one-based row, so "btn制限給付3" with a top row of
    ''' 4 selects entry 6.
    ''' </summary>
    Private Sub クライアントForm_btn制限給付_ボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim wBtn As MyButton
        wBtn = DirectCast(sender, MyButton)

        Dim index As Integer
        Dim data_change As Boolean = False
        Dim index_sa As Integer
        index_sa = クライアントForm.lst事業所別_単位数._My行頭Index
        index = index_sa + ToInt(Mid(wBtn.Name, Len("btn制限給付") + 1), False) - 1

        If 0 <= index And index < m事業所別_表示用単位数リスト.Length Then

            Dim wb As c請求_月単位情報 = m請求計算情報.DB月単位情報_プラン
            Dim wDB As List(Of c単位数管理DB_データ) = m請求計算情報.DB単位数管理プラン_リスト
            If Me.Is実績 Then
                wb = m請求計算情報.DB月単位情報_実績
                wDB = m請求計算情報.DB単位数管理実績_リスト
            End If

            Dim data As c単位数管理DB_データ


            For Each data In wDB

                With data
                    If .FK_サービス提供事業所番号 = m事業所別_表示用単位数リスト(index).FK_事業所番号 _
                        AndAlso ToInt(.サービス種類コード, False) = m事業所別_表示用単位数リスト(index).サービス種類 Then

                        ' The dialog is seeded with the record's monthly units, the insurance
                        ' monthly limit, units within the limit, the current restriction value for
                        ' the service type, and out-of-limit units (special-area additions plus
                        ' out-of-limit excess).
                        Using d制限給付 As New dlg制限給付値の設定
                        With d制限給付
                            .Dlg制限給付値_当月単位数 = data.訪通_当月単位数
                            .Dlg区分支給限度 = m請求計算情報.保険証情報.月内_最高支給限度額
                            .Dlg限度内単位数 = data.単位数_支給限度内単位数
                            .Dlg制限給付値_制限給付単位数 = wb.サービス種類別_制限給付値(ToInt(data.サービス種類コード, False))
                            .Dlg限度額基準外_単位数 = data.単位数_特地加算や療養指導など + data.単位数_限度対象外_超過分
                            .ShowDialog(メインフレームForm)
                            ' Cancel leaves the whole handler before anything is written, so no
                            ' recalculation or update flag follows.
                            If .DialogResult = Windows.Forms.DialogResult.Cancel Then
                                Exit Sub
                            End If

                            ' The restriction value is kept per service type in the monthly info,
                            ' and the self-pay units on the record itself.
                            wb.サービス種類別_制限給付値(ToInt(data.サービス種類コード, False)) = .Dlg制限給付値_制限給付単位数
                            data.自費分振分け単位数 = .Dlg制限給付値_自費分単位数
                        End With
                        End Using

                        Dim s As String = ""
                        Dim wScDb As c表示用_事業所別単位数
                        ' The display entry is found again by office and service type, and its
                        ' excess is replaced by the self-pay units from the dialog.
                        wScDb = c表示用_事業所別単位数.Find(m事業所別_表示用単位数リスト, .FK_サービス提供事業所番号, ToInt(.サービス種類コード, False))
                        If Not (wScDb Is Nothing) Then
                            data_change = True
                            wScDb.単位数_給付管理 = wb.サービス種類別_制限給付値(ToInt(.サービス種類コード, False))
                            wScDb.単位数_超過分 = data.自費分振分け単位数
                            If Not isNullInt(wScDb.単位数_給付管理) Then
                                s = Format(wScDb.単位数_給付管理, "##,###")
                            End If
                        Else
                            s = ""
                        End If
                        wBtn._My文字表示位置 = en.文字列表示位置.右寄せ
                        wBtn._My文字列 = s
                        wBtn.Refresh()
                        Exit For
                    End If
                End With
            Next
            ' Recalculation runs only when a display entry was found. The recalc flag is chosen by
            ' Isプラン, calc請求計算(True) follows, and IsUpdate is set after it.
            If data_change Then
                If Me.Isプラン Then
                    mIsNeed請求計算_プラン = True
                Else
                    mIsNeed請求計算_実績 = True
                End If
                Call calc請求計算(True)
                Me.IsUpdate = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Assigns a self-pay priority to a row's record when it has none yet, then recalculates
    ''' billing if the shown priority changed.
    ''' </summary>
    Private Sub クライアントForm_btn自費優先_ボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim data_change As Boolean = False
        Dim wBtn As MyButton
        wBtn = DirectCast(sender, MyButton)

        Dim i As Integer

        Dim index As Integer
        index = クライアントForm.lst事業所別_単位数._My行頭Index + ToInt(Mid(wBtn.Name, Len("btn自費優先") + 1), False) - 1

        If 0 <= index And index < m事業所別_表示用単位数リスト.Length Then

            Dim wb As c請求_月単位情報 = m請求計算情報.DB月単位情報_プラン
            Dim wDB As List(Of c単位数管理DB_データ) = m請求計算情報.DB単位数管理プラン_リスト
            If Me.Is実績 Then
                wDB = m請求計算情報.DB単位数管理実績_リスト
                wb = m請求計算情報.DB月単位情報_実績
            End If

            Dim data As c単位数管理DB_データ

            For Each data In wDB
                With data

                    If .FK_サービス提供事業所番号 = m事業所別_表示用単位数リスト(index).FK_事業所番号 _
                        AndAlso ToInt(.サービス種類コード, False) = m事業所別_表示用単位数リスト(index).サービス種類 Then

                        ' A record that already has a positive priority is left unchanged.
                        If .自費_優先順位 > 0 Then
                            Exit For
                        End If

                        ' i is the highest priority found in the list before this record is
                        ' changed; when no record has one (0 or less), nothing is assigned.
                        i = c単位数管理DB_データ.MAX_自費_優先順位(wDB)
                        If i > 0 Then

                            ' Set最大の自費_優先順位 is called for this record's service type and office,
                            ' and the monthly info is then rebuilt from the list.
                            c単位数管理DB_データ.Set最大の自費_優先順位(wDB, ToInt(.サービス種類コード, False), .FK_サービス提供事業所番号)
                            c単位数管理DB_データ.Set月単位情報に自費優先順位情報(wDB, wb)

                            Dim wScDB As c表示用_事業所別単位数
                            wScDB = c表示用_事業所別単位数.Find(m事業所別_表示用単位数リスト, .FK_サービス提供事業所番号, ToInt(.サービス種類コード, False))
                            If Not (wScDB Is Nothing) Then
                                ' data_change is set only when the display entry's priority
                                ' differs from i.
                                If wScDB.自費_優先順位 <> i Then
                                    data_change = True
                                End If
                                wScDB.自費_優先順位 = i
                            End If

                            ' The button shows i, the value read before the list was changed.
                            wBtn._My文字列 = i
                            wBtn.Refresh()
                            Exit For
                        End If
                    End If
                End With
            Next
            If data_change Then
                If Me.Isプラン Then
                    mIsNeed請求計算_プラン = True
                Else
                    mIsNeed請求計算_実績 = True
                End If
                Call calc請求計算(True)
                Me.IsUpdate = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Weekly view draws a gradient, the row text, and a bottom line whose gray alternates by row.
    ''' Monthly view draws only the gradient and line, and the provision-sheet view draws nothing.
    ''' </summary>
    Private Sub クライアントForm_活動状況_回数リストPainting(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)
        IsNoDisp = True

        Dim bc As Color = Color.FromArgb(203, 203, 203)

        '基本の色
        Select Case mView表示形式
            Case en.View表示形式.週間

                fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height, クライアントForm.lst週間活動_提供回数._My通常_表面暗色, クライアントForm.lst週間活動_提供回数._My通常_表面明色)

                ' Parity uses the key plus the scroll value, so stripes follow the data when
                ' scrolled; key 3 with scroll 1 gives 4, which is even, so the line is gray 224.
                If (ToInt(cd.内部キー, False) + クライアントForm.lst週間活動_提供回数.VScrollBar1.Value) Mod 2 = 0 Then
                    bc = Color.FromArgb(224, 224, 224)
                End If

                Dim s As String
                s = cd.ToString()
                fc.gグラフィック関係.draw文字列(g, 4, 2, s)

                fc.gグラフィック関係.draw直線(g, 0, sender.Height - 1, sender.Width, sender.Height - 1, bc, 1)
            Case en.View表示形式.月間

                fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height, クライアントForm.lst週間活動_提供回数._My通常_表面暗色, クライアントForm.lst週間活動_提供回数._My通常_表面明色)

                fc.gグラフィック関係.draw直線(g, 0, sender.Height - 1, sender.Width, sender.Height - 1, bc, 1)

            Case en.View表示形式.提供票
        End Select
    End Sub
    ''' <summary>
    ''' Acts only in the monthly view; weekly, calendar and provision-sheet views exit at once. The
    ''' row key is matched against each schedule's 更新キー, and the first match is passed to the
    ''' monthly double-click handler with a new Object as sender.
    ''' </summary>
    Private Sub クライアントForm_月間スケジュールリストDoubleClick(ByVal Index As Integer, ByRef obj As cComboData)
        If mView表示形式 = en.View表示形式.週間 _
            Or mView表示形式 = en.View表示形式.カレンダー _
            Or mView表示形式 = en.View表示形式.提供票 Then
            Exit Sub
        End If

        Dim key As String
        Dim wData As c表示用スケジュール_共通
        Dim cd As cComboData
        cd = obj
        key = cd.内部キー
        If "" = key Then Exit Sub
        For Each wData In クライアントForm.My月間_スケジュールビュー1._My表示ViewManager.表示用スケジュールリスト
            If key = wData.更新キー Then
                クライアントForm_DoubleClick月間スケジュール(New Object(), wData)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' 月間スケジュールでのマウスクリックボタンダウン時のイベント
    ''' </summary>
    ''' <remarks>ここでクリックを禁止することがある</remarks>
    Private Sub クライアントForm_月間スケジュールリストClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
        ' In the weekly view every click is cancelled. In the monthly and calendar views every
        ' schedule in 選択中 state is reset to 通常 before the click proceeds.
        If mView表示形式 = en.View表示形式.週間 Then
            isCancel = True
        End If
        If mView表示形式 = en.View表示形式.月間 OrElse mView表示形式 = en.View表示形式.カレンダー Then
            With クライアントForm
                If .My月間_スケジュールビュー1._My表示ViewManager.表示用スケジュールリスト IsNot Nothing Then
                    For Each wSche As c表示用スケジュール_共通 In .My月間_スケジュールビュー1._My表示ViewManager.表示用スケジュールリスト
                        ' Nothing entries and unselected schedules fall into the empty branch and
                        ' are skipped.
                        If wSche Is Nothing OrElse wSche.Isボタン_状態 <> en.ボタン_状態.選択中 Then
                        Else
                            wSche.Isボタン_状態 = en.ボタン_状態.通常
                        End If
                    Next
                End If
            End With
        End If

    End Sub
    Private Sub クライアントForm_月間スケジュールリストClick(ByVal Index As Integer, ByRef obj As cComboData)
        Dim key As String
        Dim cd As cComboData
        cd = obj
        key = cd.内部キー
        If "" = key Then Exit Sub

        With クライアントForm
            ' The unit list selection is cleared, then the key is selected in the view for the
            ' current mode. The monthly view selects it in both the monthly and the
            ' short-term/welfare-equipment views.
            .lst事業所別_単位数.ListIndex = -1
            Select Case mView表示形式
                Case en.View表示形式.週間
                Case en.View表示形式.月間
                    .My月間_スケジュールビュー1.SelectSchedule(key)
                    .My月間_短期系_福祉用具ビュー1.SelectSchedule(key)
                Case en.View表示形式.カレンダー
                    .Myビュー_月間_カレンダー1.SelectSchedule(key)
            End Select
        End With

    End Sub
#End Region

End Class
