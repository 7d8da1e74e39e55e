''' <summary>
''' Builds the print pages for a user's preventive service plan, picking the sheets from the
''' checkboxes of its own print dialog. It overrides hooks of its base class. The load hook resets
''' the sheet checkboxes and restores the saved format settings. The screen-to-field hook saves the
''' choices to PropIni and PropRes and sets m印刷処理.IsA3. doPrint各計画書毎の印刷 then appends cell lists to
''' m印刷処理.PrintDataListOfList. IsA3 is shared state: it sets the page orientation and the footer
''' date position, and it is reset after printing.
''' </summary>
Public Class c印刷_サービス計画_予防サービス計画
    Inherits Abstract印刷_計画書関連_作成リストあり_サービス計画書系


    ''' <summary>
    ''' Created by Create印刷Dialog and read by every other member, so it is Nothing until that
    ''' override has run.
    ''' </summary>
    Private m印刷ダイアログ As Dlg印刷_サービス計画_予防サービス計画
    Public Sub New(ByVal ParentFom As Form, _
                   ByVal argFK_利用者 As String, _
                   ByVal argArray作成状況リスト() As cデータ_基本, _
                   ByVal argSelected作成状況リストIndex As Integer, _
                   ByVal argTargetデータ As cデータ_基本, _
                   ByVal argKeyOf関連データ As Integer)

        '作成リストを表示する場合
        MyBase.New("サービス計画書の計画作成（変更）日", _
                   ParentFom, _
                   argFK_利用者, _
                   argArray作成状況リスト, _
                   argSelected作成状況リストIndex, _
                   argTargetデータ, _
                   argKeyOf関連データ)

    End Sub

    Protected Overrides Sub Create印刷Dialog()
        m印刷ダイアログ = New Dlg印刷_サービス計画_予防サービス計画
    End Sub

    Protected Overrides ReadOnly Property Dlg印刷ダイアログ_作成リストあり_サービス計画書系() As AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系
        Get
            Return m印刷ダイアログ
        End Get
    End Property



    ''' <summary>
    ''' There are two paths. On the plan-list tab with A3 selected, only the support plan sheet is
    ''' printed and no footer date is added. Otherwise each checked sheet is appended in a fixed
    ''' order: basic info 1, basic info 2, checklist, support plan, weekly plan, evaluation. The
    ''' creation date footer is then added to every page list.
    ''' </summary>
    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))
        Dim Dlg As Dlg印刷_サービス計画_予防サービス計画 = m印刷ダイアログ

        ' Td is the header record, fetched by primary key. The other sheets are fetched with the
        ' same key as a foreign key (Fk_計画_基準), and Td is passed to them for the shared header
        ' fields.
        Dim Td As cデータ_予防計画書_基本情報1 = Getデータ_基本(Of cデータ_予防計画書_基本情報1)(String.Format("[PK_計画_基準] = '{0}'", mKeyOf関連データ))
        Dim Fk_計画_基準 As String = String.Format("[FK_計画_基準] = '{0}'", mKeyOf関連データ)


        ' On this path the sheet checkboxes are ignored; only the row-alignment checkbox chooses
        ' between the two A3 layouts.
        If Run.MinorNo = en.タブシート_番号.居宅サービス計画書_一覧 And Dlg.rb支援計画表印刷_A3.Checked Then

            Dim Td4 As cデータ_予防計画書_支援計画表 = Getデータ_基本(Of cデータ_予防計画書_支援計画表)(Fk_計画_基準)
            If Dlg.chk支援計画表_行整列.Checked Then
                Td4.PrintA3_各行を揃えて印刷(1, m印刷処理.PrintDataListOfList, Td)
            Else
                Td4.PrintA3_通常(1, m印刷処理.PrintDataListOfList, Td)
            End If

        Else


            If Dlg.chk基本情報1.Checked Then
                Td.PrintKeikakusyo(1, m印刷処理.PrintDataListOfList)
            End If

            If Dlg.chk基本情報2.Checked Then
                Dim Td2 As cデータ_予防計画書_基本情報2 = Getデータ_基本(Of cデータ_予防計画書_基本情報2)(Fk_計画_基準)
                Td2.PrintKeikakusyo(1, m印刷処理.PrintDataListOfList, Td)

            End If



            If Dlg.chk基本チェックリスト.Checked Then
                Dim Td3 As cデータ_予防_基本チェックリスト = Getデータ_基本(Of cデータ_予防_基本チェックリスト)(Fk_計画_基準)
                Td3.PrintKeikakusyo(1, m印刷処理.PrintDataListOfList, Td)
            End If

            If Dlg.chk支援計画表.Checked Then
                Dim Td4 As cデータ_予防計画書_支援計画表 = Getデータ_基本(Of cデータ_予防計画書_支援計画表)(Fk_計画_基準)
                ' The flag on the sheet object mirrors the A3 radio before any print method is
                ' called.
                Td4.isA3印刷 = Dlg.rb支援計画表印刷_A3.Checked

                If Dlg.rb支援計画表印刷_A3.Checked Then
                    If Dlg.chk支援計画表_行整列.Checked Then
                        Td4.PrintA3_各行を揃えて印刷(1, m印刷処理.PrintDataListOfList, Td)
                    Else
                        Td4.PrintA3_通常(1, m印刷処理.PrintDataListOfList, Td)
                    End If
                Else
                    ' The A4 layout comes from the value saved by InvokeDlg印刷Screen2Field. 0 gives
                    ' the three-page split and 1 the two-page split. 2 prints both, three-page
                    ' first. Any other value adds no sheet.
                    Select Case PropRes.Dlg予防計画書_支援計画表_印刷形式
                        Case 0
                            Td4.PrintA4_三枚分割(1, m印刷処理.PrintDataListOfList, Td)
                        Case 1
                            Td4.PrintA4_二枚分割(1, m印刷処理.PrintDataListOfList, Td)
                        Case 2
                            Td4.PrintA4_三枚分割(1, m印刷処理.PrintDataListOfList, Td)
                            Td4.PrintA4_二枚分割(1, m印刷処理.PrintDataListOfList, Td)
                    End Select

                End If

            End If

            If Dlg.chk週間計画表.Checked Then
                Dim Td4 As cデータ_計画書_計画書3
                ' A weekly plan object passed in as the print target is reused as is. Otherwise it
                ' is built from the two weekly plan tables, filtered by Td's key.
                If TypeOf Me.PrintTargetData Is cデータ_計画書_計画書3 Then
                    Td4 = DirectCast(Me.PrintTargetData, cデータ_計画書_計画書3)
                Else

                    Td4 = New cデータ_計画書_計画書3("T_サービス計画_予防_週間計画表01_基本", _
                                        "T_サービス計画_予防_週間計画表02_スケジュール")
                    Td4.LoadData("", String.Format("[FK_計画_基準] = '{0}'", Td.PK_計画_基準), "")
                    Dim Ado As cAdo = fc.AdoObj_Seq
                    With Ado

                        ' The non-weekly services text is not taken from LoadData. It is read
                        ' separately through a sequential ADO object, and the condition prefix
                        ' comes from AdoMakeSqlWhere with an empty base condition.
                        .GetRs(String.Format("Select [週単位以外のサービス] From [{0}] {1} [FK_計画_基準] = '{2}'", _
                                             "T_サービス計画_予防_週間計画表01_基本", _
                                             mAdo.AdoMakeSqlWhere("", False), Td.PK_計画_基準))
                        ' The stored text is decoded with DecodeChar before it is assigned for
                        ' printing.
                        Td4.週単位以外のサービス = fc.s文字関係.DecodeChar(.GetString("週単位以外のサービス"), True)

                    End With

                End If
                ' The office cache is looked up with Td.包括_名称 as its key. One of its individual
                ' names is passed to the weekly plan print as an argument.
                Dim jg As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Td.包括_名称)
                Td4.Print週間計画書(Td.利用者氏名, Td.利用者性別, Td.計画基準日, Td.計画書番号, jg.GetKobetuMeisyo(46), m印刷処理.PrintDataListOfList)
            End If

            If Dlg.chkサービス評価表.Checked Then

                Dim Td4 As cデータ_予防計画書_サービス評価表 = Getデータ_基本(Of cデータ_予防計画書_サービス評価表)(Fk_計画_基準)
                Td4.PrintKeikakusyo(1, m印刷処理.PrintDataListOfList, Td)

            End If

            Dim PrintDataList As List(Of c印刷_Cell)
            ' This loop runs after all sheets are appended, so each page list gets exactly one
            ' footer cell.
            For Each PrintDataList In m印刷処理.PrintDataListOfList
                Me.print枠外作成年月日(PrintDataList, m印刷処理.PrintableSize.Width)
            Next
        End If


        Dlg = Nothing

    End Sub
    ''' <summary>
    ''' Resetting IsA3 after the base post-print work makes the next run start as A4, unless
    ''' Screen2Field sets the flag again.
    ''' </summary>
    Protected Overrides Sub DoPrint印刷後()
        MyBase.DoPrint印刷後()
        m印刷処理.IsA3 = False
    End Sub

    ''' <summary>
    ''' Adds nothing when the saved creation date is null. Otherwise it adds a cell 570 wide and 35
    ''' high at the top, right-aligned to the printable width. For example, a width of 2000 gives
    ''' left 1430, and in A3 it is moved 200 further left to 1230.
    ''' </summary>
    Private Sub print枠外作成年月日(ByVal pdList As List(Of c印刷_Cell), ByVal printwidth As Integer)
        Dim pd As New c印刷_Cell()

        If mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then Exit Sub

        pd = New c印刷_Cell()
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .Text1 = "作成年月日　" & fc.d日付関係.__和暦YMD_MyDate内部用(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, "")
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .width = 570
            .left = printwidth - .width
            If m印刷処理.IsA3 Then
                .left -= 200
            End If
            .top = 0
            .height = 35

        End With


    End Sub
    ''' <summary>
    ''' Landscape whenever IsA3 is set. In A4, landscape if the weekly plan or the evaluation sheet
    ''' is checked, even when portrait sheets are also selected; otherwise portrait.
    ''' </summary>
    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Dim Dlg As Dlg印刷_サービス計画_予防サービス計画 = m印刷ダイアログ
            If m印刷処理.IsA3 Then
                Return en.印刷_方向.よこ
            Else
                If Dlg.chk週間計画表.Checked OrElse Dlg.chkサービス評価表.Checked Then
                    Return en.印刷_方向.よこ
                Else
                    Return en.印刷_方向.たて
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' The combo text is the plan number padded with "0#", so 3 becomes "03", then a full-width
    ''' space and the era date. The value is the primary key as a string. CType fails if TargetData
    ''' is not a basic-info-1 record.
    ''' </summary>
    Protected Overrides Function make作成状況リストcombodata(ByVal TargetData As cデータ_基本) As cComboData
        Dim Dt As cデータ_予防計画書_基本情報1 = CType(TargetData, cデータ_予防計画書_基本情報1)

        Dim ReturnValue As New cComboData(Format(Dt.計画書番号, "0#") & "　" & fc.d日付関係.和暦YMD(Dt.計画基準日, False), CStr(Dt.PK_計画_基準))

        Return ReturnValue
    End Function

    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "予防サービス計画書"
        End Get
    End Property


    Protected Overrides Sub InvokeLoad時Controlセット()
        MyBase.InvokeLoad時Controlセット()

        With m印刷ダイアログ
            '-----------------------------------
            '介護保険計画書
            '-----------------------------------

            '印刷する計画書
            .chk基本情報1.Checked = False
            ' All six sheet checkboxes start cleared and disabled in this hook.
            .chk基本情報2.Checked = False
            .chk基本チェックリスト.Checked = False
            .chk週間計画表.Checked = False
            .chk支援計画表.Checked = False
            .chkサービス評価表.Checked = False

            .chk基本情報1.Enabled = False
            .chk基本情報2.Enabled = False
            .chk基本チェックリスト.Enabled = False
            .chk週間計画表.Enabled = False
            .chk支援計画表.Enabled = False
            .chkサービス評価表.Enabled = False


            .chk週間計画表_利用者同意署名有.Enabled = False
            .chk支援計画表_包括確認印に名称なし.Enabled = False
            .gb支援計画印刷形式.Enabled = False

            .chk週間計画表_利用者同意署名有.Checked = PropIni.計画書_予防_利用者同意欄印刷
            .txt同意欄文章.Enabled = False  '常に印刷不可とする。

            If PropIni.計画書_予防_支援計画フォント大 Then
                .rb支援計画表_フォント大.Checked = True
            Else
                .rb支援計画表_フォント小.Checked = True
            End If

            ' The saved format value selects the radio. Values above 3 fall back to A3, like 3
            ' itself.
            Select Case PropRes.Dlg予防計画書_支援計画表_印刷形式
                Case 0
                    .rb支援計画表印刷_A4三枚.Checked = True
                Case 1
                    .rb支援計画表印刷_A4二枚.Checked = True
                Case 2
                    .rb支援計画表印刷_A4三枚と二枚両方.Checked = True
                Case 3
                    .rb支援計画表印刷_A3.Checked = True
                Case Else
                    .rb支援計画表印刷_A3.Checked = True

            End Select
            .chk支援計画表_包括確認印に名称なし.Checked = PropIni.予防支援計画表_確認印印刷しない
            '印刷方向の選択可能処理設定
            AddHandler .rb支援計画表印刷_A4三枚.CheckedChanged, AddressOf EventHandlerA4印刷CheckChanged
            ' The handlers are attached after the initial radio is set, so that assignment does
            ' not run them.
            AddHandler .rb支援計画表印刷_A4二枚.CheckedChanged, AddressOf EventHandlerA4印刷CheckChanged
            AddHandler .rb支援計画表印刷_A4三枚と二枚両方.CheckedChanged, AddressOf EventHandlerA4印刷CheckChanged


            AddHandler .rb支援計画表印刷_A3.CheckedChanged, AddressOf EventHandlerA3印刷CheckChanged


            '初期値として、A3印刷時は、A4=>A4となった項目の有効無効を行う
            .chk支援計画表_行整列.Enabled = .rb支援計画表印刷_A3.Checked

        End With

        ' Runs last so the agreement text box is filled through the overridden agreement-text
        ' properties below.
        Load時Controlセット_同意欄文章()

    End Sub
    Protected Overrides Sub InvokeDlg印刷Screen2Field()
        MyBase.InvokeDlg印刷Screen2Field()

        With m印刷ダイアログ
            '-----------------------------------
            '介護保険計画書
            '-----------------------------------

            PropIni.計画書_予防_利用者同意欄印刷 = .chk週間計画表_利用者同意署名有.Checked
            ' These checkbox values are saved to PropIni whether or not the related sheets are
            ' selected.
            PropIni.予防支援計画表_確認印印刷しない = .chk支援計画表_包括確認印に名称なし.Checked


            ' IsA3 and the row-alignment setting change only when the support plan is enabled and
            ' checked. Otherwise IsA3 keeps its value, which DoPrint印刷後 resets to False.
            If .chk支援計画表.Enabled And .chk支援計画表.Checked Then
                'A4でする場合も登録するとする
                m印刷処理.IsA3 = .rb支援計画表印刷_A3.Checked
                PropIni.予防支援計画表_A3行整列 = .chk支援計画表_行整列.Checked
            End If

            ' Select Case True takes the first checked radio. If none is checked, the stored
            ' format value is left unchanged.
            Select Case True
                Case .rb支援計画表印刷_A4三枚.Checked
                    PropRes.Dlg予防計画書_支援計画表_印刷形式 = 0
                Case .rb支援計画表印刷_A4二枚.Checked
                    PropRes.Dlg予防計画書_支援計画表_印刷形式 = 1
                Case .rb支援計画表印刷_A4三枚と二枚両方.Checked
                    PropRes.Dlg予防計画書_支援計画表_印刷形式 = 2
                Case .rb支援計画表印刷_A3.Checked
                    PropRes.Dlg予防計画書_支援計画表_印刷形式 = 3
            End Select

            ' The font size choice is saved even when its group is disabled.
            PropIni.計画書_予防_支援計画フォント大 = .rb支援計画表_フォント大.Checked
        End With

    End Sub
    ''' <summary>
    ''' Selecting A3 disables basic info 1, basic info 2 and the checklist, enables the font size
    ''' group, and enables row alignment, which only the A3 layouts use.
    ''' </summary>
    Private Sub EventHandlerA3印刷CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        With m印刷ダイアログ
            .chk基本情報1.Enabled = False
            .chk基本情報2.Enabled = False
            .chk基本チェックリスト.Enabled = False

            .gb文字サイズ.Enabled = True

            .chk支援計画表_行整列.Enabled = True
        End With

    End Sub
    ''' <summary>
    ''' Selecting any A4 option re-enables those three sheets and turns row alignment off. The font
    ''' size group is handled separately because it depends on which A4 option is chosen.
    ''' </summary>
    Private Sub EventHandlerA4印刷CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        With m印刷ダイアログ
            .chk基本情報1.Enabled = True
            .chk基本情報2.Enabled = True
            .chk基本チェックリスト.Enabled = True
            文字サイズ設定EnabledChangeA4三枚時は指定できない()
            .chk支援計画表_行整列.Enabled = False

        End With

    End Sub

    ''' <summary>
    ''' The font size group is disabled only for the three-page A4 option and enabled for the other
    ''' A4 options.
    ''' </summary>
    Private Sub 文字サイズ設定EnabledChangeA4三枚時は指定できない()
        With m印刷ダイアログ
            If .rb支援計画表印刷_A4三枚.Checked Then
                .gb文字サイズ.Enabled = False
            Else
                .gb文字サイズ.Enabled = True
            End If
        End With

    End Sub

#Region "カスタマイズ"
    ''' <summary>
    ''' Reads and writes the agreement text straight to the initial-value data held by the cache
    ''' manager.
    ''' </summary>
    Protected Overrides Property 初期値情報_利用者同意欄文章() As String
        Get
            Return mCashManager.m初期値情報.予防サービス計画_支援計画表_利用者同意欄文章

        End Get
        Set(value As String)
            mCashManager.m初期値情報.予防サービス計画_支援計画表_利用者同意欄文章 = value
        End Set
    End Property
    ''' <summary>
    ''' Field name used for the agreement text setting.
    ''' </summary>
    Protected Overrides ReadOnly Property 利用者同意欄文章_フィールド名() As String
        Get
            Return "予防サービス計画_支援計画表_利用者同意欄文章"
        End Get
    End Property
    ''' <summary>
    ''' Fallback agreement sentence supplied to the base class through this override.
    ''' </summary>
    Protected Overrides ReadOnly Property 利用者同意欄文章_未設定時文字列() As String
        Get
            Return "上記計画について、同意いたします。"
        End Get
    End Property
#End Region

End Class
