' Builds the schedule screen for plans or actual records. The constructor creates the form and
' registers the service-type buttons and their unit labels in arrays that stay index-aligned with
' two service-code lists. It then lays out and relabels those buttons according to the edition
' flags (Is小規模多機能版_認証済み, Is複合型サービス版_認証済み) and the active mode (居宅支援 or サービス提供). It also adds
' controls created at runtime: checkboxes, a staff combo, group boxes that mirror the totals
' panels, and a terminal-care button. Plan versus actual decides much of what is shown and how it
' is labelled. The starting view is chosen from Run.PageNo after the control list has fed the plan
' data object.
Option Explicit On
Option Strict On
Imports System.Drawing.Drawing2D


Imports TelmeVik.c予定管理_日付入力中_共通

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

#Region "--変数--"

    ''' <summary>
    ''' Starts empty, so until something assigns it there is no preferred provider for the
    ''' provision-sheet view.
    ''' </summary>
    Private m提供票_指定表示優先事業所_FK_事業所 As String = ""
    Private mChk計画書Value As Boolean = False
    Private mChkプランまたは実績Value As Boolean = False
    ''' <summary>
    ''' Filter pattern with a {0} placeholder that is meant to receive a user key and match it
    ''' against [FK_利用者].
    ''' </summary>
    Private mFindStr As String = "[FK_利用者] = '{0}'"
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    ''' <summary>
    ''' Sorts newest display periods first: by period start descending, then by period end
    ''' descending when starts tie.
    ''' </summary>
    Private mOrderStr As String = "Order By [表示_有効期間_開始] desc, [表示_有効期間_終了] desc"

    ''' <summary>
    ''' Each time band (日中, 夜朝, 深夜) has a light and a dark shade, and 枠色 is the shared frame colour
    ''' for the time-band area.
    ''' </summary>
    Private Color_日中_明色 As Color = Color.FromArgb(232, 235, 207)
    Private Color_日中_暗色 As Color = Color.FromArgb(241, 242, 214)
    Private Color_夜朝_明色 As Color = Color.FromArgb(201, 234, 207)
    Private Color_夜朝_暗色 As Color = Color.FromArgb(210, 241, 214)
    Private Color_深夜_明色 As Color = Color.FromArgb(133, 180, 242)
    Private Color_深夜_暗色 As Color = Color.FromArgb(114, 170, 242)
    Private Color_時間帯_枠色 As Color = Color.FromArgb(209, 210, 179)

    Private mサービス種類 As Integer = 0

    ''' <summary>
    ''' Matches ctrlボタンList one to one, so index i here is the code for button i. With 21 buttons,
    ''' index 0 goes with btn種類_11 and index 16 with btn種類_99. Indexes 17 to 20 all hold 73 because
    ''' the four 73 sub-buttons share one code. The constructor extends this array when a button is
    ''' appended.
    ''' </summary>
    Private mサービス種類居宅_List As Integer() = _
        {11, 12, 13, 14, 15, 16, 17, 21, 22, 23, 38, 31, 71, 72, 76, 73, 99, 73, 73, 73, 73}
    ''' <summary>
    ''' Runs parallel to the 居宅 list position for position, with the same 21-entry length. Its
    ''' trailing 75 entries line up with the 73 sub-buttons in the same way.
    ''' </summary>
    Private mサービス種類予防_List As Integer() = _
        {61, 62, 63, 64, 65, 66, 67, 24, 25, 26, 39, 34, 71, 74, 76, 75, 99, 75, 75, 75, 75}

    ''' <summary>
    ''' Defaults to the monthly view. The constructor may replace it according to Run.PageNo and
    ''' plan/actual.
    ''' </summary>
    Private mView表示形式 As en.View表示形式 = en.View表示形式.月間
    Private mView週間_Top時間 As Integer = 7
    Private mView月間_Top時間 As Integer = 6
    Private mフォーカス日付 As Integer = 0
    Private mCmb対象年月リスト As New List(Of c請求_月単位情報)
    Private mList日常生活 As New List(Of cComboData)
    ''' <summary>
    ''' Starts True, so the first display pass treats the view as needing a refresh.
    ''' </summary>
    Private mIsNeedRefreshView As Boolean = True
    Private mSelected利用者Key As String = ""
    Private mプランの確定方法 As en.プランの確定方法 = en.プランの確定方法.なし
    Private mOldSelected_Cmb対象年月 As cComboData = Nothing
    ''' <summary>
    ''' Both recalculation flags start True, so the first load calculates billing for the plan and
    ''' for the actuals.
    ''' </summary>
    Private mIsNeed請求計算_プラン As Boolean = True
    Private mIsNeed請求計算_実績 As Boolean = True
    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in this class can receive its events. It is
    ''' built for the 利用提供票別表 calculation method.
    ''' </summary>
    Private WithEvents m請求計算情報 As New c請求_利用者情報(en.請求計算方式.利用提供票別表_方式)
    Private m請求計算情報_医療 As New c医療_請求_利用者情報
    Private mIsInit As Boolean = False
    Private mIsAdded_Focusイベント As Boolean = False
    Private mIsAdded_cmb対象年月 As Boolean = False
    ''' <summary>
    ''' The three care-insurance amounts (insurer, public funding, user share) start at zero until a
    ''' billing calculation fills them.
    ''' </summary>
    Private m金額_保険負担分_介護 As Integer = 0
    Private m金額_公費負担分_介護 As Integer = 0
    Private m金額_利用者負担分_介護 As Integer = 0
    Private mIs画面切替え直前 As Boolean = False

#End Region

#Region "-- クラスのインスタンス化 --"

    ''' <summary>
    ''' Everything runs inside the wait-cursor Using block, so that object is disposed when the
    ''' constructor finishes or throws. Several steps rely on order: the button and label arrays
    ''' must be built before the layout code moves them, and AddHandler_Sub must run before
    ''' CreateControlList.
    ''' </summary>
    Sub New()

        If Me.IsClass生成済み Then
            Me.IsClass生成済み = Me.IsClass生成済み
        End If
        ' Marks the instance as created no matter what state the flag had before.
        Me.IsClass生成済み = True

        クライアントForm = New f予定管理_スケジュール_画面()


        ' The Using block guarantees the wait-cursor object is disposed at End Using, including
        ' when an exception escapes from any of the setup below.
        Using waitCursor As New cWaitカーソル(クライアントForm, True)

            '有料サービスのキャッシュ作成 ※高速化のため
            cデータ_登録_有料サービス.CreateCash(False)

            ' Casts once to the concrete form type so the designer controls can be reached through
            ' f. クライアントForm itself is typed more generally.
            Dim f As f予定管理_スケジュール_画面 = CType(クライアントForm, f予定管理_スケジュール_画面)


            ' The import group and its click handler exist only when the shared-DB debug flag is
            ' set. Otherwise the group is hidden and no handler is attached. The caption differs
            ' for plans and actuals, and the group grows 10 px to fit.
            If PropIni.IsDebug_DB共有あり Then
                f.grp実績取り込み.Visible = True
                If MyClass.Isプラン Then
                    f.grp実績取り込み.Text = "短期スケジュールのみ取込み"
                Else
                    f.grp実績取り込み.Text = "通所・短期スケジュール取込み"
                End If
                With f.grp実績取り込み
                    .Height = .Height + 10
                End With

                AddHandler CType(f, f予定管理_スケジュール_画面).btnスケジュール情報を反映.Click, AddressOf Me.クライアントForm_btnスケジュール情報を反映Click
            Else
                f.grp実績取り込み.Visible = False
            End If


            'サービス種類の名称を変更(1.5.0.1以降の介護保険法版から)
            Dim i As Integer


            ' The order of this array is the contract with mサービス種類居宅_List and mサービス種類予防_List:
            ' element i is the button for code entry i. Reordering one without the others
            ' mismatches every service type after the change.
            Dim ctrlボタンList As System.Windows.Forms.Control() = _
               {f.btn種類_11, f.btn種類_12, f.btn種類_13, f.btn種類_14, f.btn種類_15, _
                f.btn種類_16, f.btn種類_17, f.btn種類_21, f.btn種類_22, f.btn種類_23, _
                f.btn種類_38, f.btn種類_31, f.btn種類_71, f.btn種類_72, f.btn種類_76, f.btn種類_73, _
                f.btn種類_99, _
                f.btn種類_73_73, f.btn種類_73_11, f.btn種類_73_15, f.btn種類_73_21 _
               }

            ' In the 複合型 edition, the upper bound goes from Length-1 to Length, which appends one
            ' slot (21 → 22) for btn種類_73_13. Both code lists are then grown to the same length
            ' with 73 in the new last slot, so all three arrays stay aligned.
            If Is複合型サービス版_認証済み = True Then
                ReDim Preserve ctrlボタンList(ctrlボタンList.Length - 1 + 1)
                ctrlボタンList(ctrlボタンList.Length - 1) = f.btn種類_73_13

                ReDim Preserve mサービス種類居宅_List(ctrlボタンList.Length - 1)
                mサービス種類居宅_List(ctrlボタンList.Length - 1) = 73
                ReDim Preserve mサービス種類予防_List(ctrlボタンList.Length - 1)
                mサービス種類予防_List(ctrlボタンList.Length - 1) = 73
            End If

            ' Plain ReDim, without Preserve, so these arrays start empty and sized to the final
            ' button count, which is 21 or 22. The loop below fills them.
            ReDim mサービス種類ボタンList(ctrlボタンList.Length - 1)
            ReDim mサービス種類LabelList(ctrlボタンList.Length - 1)


            ' Widened before the label array is built so the 99 label matches its resized button.
            f.lbl単位数_99.Width = 70 'ボタンＳＩＺＥ変更に対応

            ' Unit labels are listed in the same order as the buttons, so label i shows the units
            ' for button i.
            Dim ctrl単位数ラベルList As System.Windows.Forms.Control() = _
               {f.lbl単位数_11, f.lbl単位数_12, f.lbl単位数_13, f.lbl単位数_14, f.lbl単位数_15, _
                f.lbl単位数_16, f.lbl単位数_17, f.lbl単位数_21, f.lbl単位数_22, f.lbl単位数_23, _
                f.lbl単位数_38, f.lbl単位数_31, f.lbl単位数_71, f.lbl単位数_72, f.lbl単位数_76, f.lbl単位数_73, _
                f.lbl単位数_99, _
                f.lbl単位数_73_73, f.lbl単位数_73_11, f.lbl単位数_73_15, f.lbl単位数_73_21 _
               }
            If Is複合型サービス版_認証済み = True Then
                ' The new upper bound comes from the button array, which has already grown to 22,
                ' so the label array grows to the same length. Its last slot receives
                ' lbl単位数_73_13.
                ReDim Preserve ctrl単位数ラベルList(ctrlボタンList.Length - 1)
                ctrl単位数ラベルList(ctrl単位数ラベルList.Length - 1) = f.lbl単位数_73_13
            End If


            ' Clears every unit label so that no designer text shows before the first calculation.
            For Each ctrl単位数ラベル As System.Windows.Forms.Control In ctrl単位数ラベルList
                ctrl単位数ラベル.Text = ""
            Next

            ' The loop bound comes from the code list, which equals the button and label counts in
            ' both editions (21 or 22). The casts throw if any listed control is not a MyButton or
            ' Label.
            For i = 0 To mサービス種類居宅_List.Length - 1
                mサービス種類ボタンList(i) = CType(ctrlボタンList(i), MyButton)
                mサービス種類LabelList(i) = CType(ctrl単位数ラベルList(i), Label)
            Next i


            f.btn種類_71.Visible = False '１．５に変更のため、「地区包括支援-介護予防」を非表示に
            f.btn種類_72.Visible = False '１．５に変更のため、「地区包括支援-要支援」を非表示に
            f.btn種類_76.Visible = False

            f.btn種類_38._My文字列 = "(他)短期"
            With f.btn種類_73
                ._My文字列 = "地域密着"

                ' btn種類_73 moves into the horizontal slot of btn種類_72, which was just hidden.
                .Left = CType(クライアントForm, f予定管理_スケジュール_画面).btn種類_72.Left
            End With

            ' Without the 小規模多機能 edition, the 73 label moves under its button's new slot, and the
            ' 99 button and label are placed 6 px to the right of btn種類_73.
            If Is小規模多機能版_認証済み = False Then
                f.lbl単位数_73.Left = f.lbl単位数_72.Left
                f.btn種類_99.Left = f.btn種類_73.Left + f.btn種類_73.Width + 6
                f.lbl単位数_99.Left = f.btn種類_99.Left
            End If


            ' The 小規模多機能 layout first pushes every registered button and label off-screen to Left
            ' = -1000. It then places only the wanted ones left to right. If neither 居宅支援 nor
            ' サービス提供 mode is active, all of them stay off-screen.
            If Is小規模多機能版_認証済み Then


                '介護 または 複合型
                Dim iサービス As Integer
                ' The name lookup takes 73 normally and 77 in the 複合型 edition, so the captions
                ' follow the edition.
                iサービス = 73
                If Is複合型サービス版_認証済み = True Then
                    iサービス = 77
                End If

                Dim s介護名 As String = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(iサービス, en.小規模多機能サービス種別.未定義)
                Dim s介護名初期 As String = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(iサービス, en.小規模多機能サービス種別.初期加算)
                Dim s介護名訪問 As String = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(iサービス, en.小規模多機能サービス種別.訪問)
                Dim s介護名通所 As String = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(iサービス, en.小規模多機能サービス種別.通所)
                Dim s介護名宿泊 As String = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(iサービス, en.小規模多機能サービス種別.宿泊)


                '列の位置取り、ボタンラベル名、初期の単位数を跳ね上げ(領域確保した空間にポップアップ)
                With f
                    .btn種類_73._My文字列 = s介護名
                End With


                ' These start coordinates must be read before the loops below move btn種類_11 and
                ' lbl単位数_11 to -1000. Read afterwards, they would place everything off-screen.
                Dim iボタン左座標 As Integer = f.btn種類_11.Left
                Dim iラベル左座標 As Integer = f.lbl単位数_11.Left
                For Each btn As MyButton In mサービス種類ボタンList
                    btn.Left = -1000
                Next
                For Each lbl As Label In mサービス種類LabelList
                    lbl.Left = -1000
                Next

                ' In 居宅支援 mode, btn種類_73 leads with a 10 px gap. Each following button advances by
                ' 4 px plus btn種類_11's width, and each label by 2 px plus lbl単位数_11's width. For
                ' example, with a start of 20 and a width of 60, the buttons land at 20, 90, 154,
                ' 218 and so on.
                If Is居宅支援モード Then
                    f.btn種類_73.Left = iボタン左座標
                    iボタン左座標 += 10 + f.btn種類_11.Width

                    f.lbl単位数_73.Left = iラベル左座標
                    iラベル左座標 += 10 + f.lbl単位数_11.Width

                    ' btn種類_73_13 is given a slot even when the 複合型 edition is off. It stays
                    ' invisible then, but the next buttons still start after its slot.
                    f.btn種類_73_73.Left = iボタン左座標
                    iボタン左座標 += 4 + f.btn種類_11.Width
                    f.lbl単位数_73_73.Left = iラベル左座標
                    iラベル左座標 += 2 + f.lbl単位数_11.Width

                    f.btn種類_73_11.Left = iボタン左座標
                    iボタン左座標 += 4 + f.btn種類_11.Width
                    f.lbl単位数_73_11.Left = iラベル左座標
                    iラベル左座標 += 2 + f.lbl単位数_11.Width

                    f.btn種類_73_15.Left = iボタン左座標
                    iボタン左座標 += 4 + f.btn種類_11.Width
                    f.lbl単位数_73_15.Left = iラベル左座標
                    iラベル左座標 += 2 + f.lbl単位数_11.Width

                    f.btn種類_73_21.Left = iボタン左座標
                    iボタン左座標 += 4 + f.btn種類_11.Width
                    f.lbl単位数_73_21.Left = iラベル左座標
                    iラベル左座標 += 2 + f.lbl単位数_11.Width

                    f.btn種類_73_13.Left = iボタン左座標
                    iボタン左座標 += 4 + f.btn種類_11.Width
                    f.lbl単位数_73_13.Left = iラベル左座標
                    iラベル左座標 += 2 + f.lbl単位数_11.Width


                    '上段
                    f.btn種類_73_73.Top = f.btn種類_11.Top
                    f.btn種類_73_11.Top = f.btn種類_11.Top
                    f.btn種類_73_15.Top = f.btn種類_11.Top
                    f.btn種類_73_21.Top = f.btn種類_11.Top
                    f.btn種類_73_13.Top = f.btn種類_11.Top

                    f.lbl単位数_73_73.Top = f.lbl単位数_11.Top
                    f.lbl単位数_73_11.Top = f.lbl単位数_11.Top
                    f.lbl単位数_73_15.Top = f.lbl単位数_11.Top
                    f.lbl単位数_73_21.Top = f.lbl単位数_11.Top
                    f.lbl単位数_73_13.Top = f.lbl単位数_11.Top


                    f.btn種類_73_73.Visible = True
                    f.btn種類_73_11.Visible = True
                    f.btn種類_73_15.Visible = True
                    f.btn種類_73_21.Visible = True
                    ' In the 複合型 edition, the 73_13 pair is shown and btn種類_13 is hidden, even
                    ' though btn種類_13 still receives a Left below.
                    If Is複合型サービス版_認証済み Then
                        f.btn種類_73_13.Visible = True
                        f.lbl単位数_73_13.Visible = True
                        f.btn種類_13.Visible = False
                    End If

                    f.lbl単位数_73_73.Visible = True
                    f.lbl単位数_73_11.Visible = True
                    f.lbl単位数_73_15.Visible = True
                    f.lbl単位数_73_21.Visible = True

                    '下段
                    f.btn種類_13.Left = iボタン左座標
                    iボタン左座標 += 4 + f.btn種類_11.Width
                    f.lbl単位数_13.Left = iラベル左座標
                    iラベル左座標 += 2 + f.lbl単位数_11.Width

                    f.btn種類_14.Left = iボタン左座標
                    iボタン左座標 += 4 + f.btn種類_11.Width
                    f.lbl単位数_14.Left = iラベル左座標
                    iラベル左座標 += 2 + f.lbl単位数_11.Width

                    f.btn種類_17.Left = iボタン左座標
                    iボタン左座標 += 4 + f.btn種類_11.Width
                    f.lbl単位数_17.Left = iラベル左座標
                    iラベル左座標 += 2 + f.lbl単位数_11.Width


                    f.btn種類_31.Left = iボタン左座標
                    iボタン左座標 += 4 + f.btn種類_11.Width
                    f.lbl単位数_31.Left = iラベル左座標
                    iラベル左座標 += 2 + f.lbl単位数_11.Width


                    f.btn種類_99.Left = iボタン左座標
                    iボタン左座標 += 4 + f.btn種類_11.Width
                    f.lbl単位数_99.Left = iラベル左座標
                    iラベル左座標 += 2 + f.lbl単位数_11.Width

                ElseIf Isサービス提供モード Then
                    f.btn種類_73.Left = iボタン左座標
                    iボタン左座標 += 10 + f.btn種類_11.Width
                    f.lbl単位数_73.Left = iラベル左座標
                    iラベル左座標 += 10 + f.lbl単位数_11.Width

                    f.btn種類_73_73.Left = iボタン左座標
                    iボタン左座標 += 4 + f.btn種類_11.Width
                    f.lbl単位数_73_73.Left = iラベル左座標
                    iラベル左座標 += 2 + f.lbl単位数_11.Width

                    f.btn種類_73_11.Left = iボタン左座標
                    iボタン左座標 += 4 + f.btn種類_11.Width
                    f.lbl単位数_73_11.Left = iラベル左座標
                    iラベル左座標 += 2 + f.lbl単位数_11.Width

                    f.btn種類_73_15.Left = iボタン左座標
                    iボタン左座標 += 4 + f.btn種類_11.Width
                    f.lbl単位数_73_15.Left = iラベル左座標
                    iラベル左座標 += 2 + f.lbl単位数_11.Width

                    f.btn種類_73_21.Left = iボタン左座標
                    iボタン左座標 += 4 + f.btn種類_11.Width
                    f.lbl単位数_73_21.Left = iラベル左座標
                    iラベル左座標 += 2 + f.lbl単位数_11.Width

                    f.btn種類_73_13.Left = iボタン左座標
                    iボタン左座標 += 4 + f.btn種類_11.Width
                    f.lbl単位数_73_13.Left = iラベル左座標
                    iラベル左座標 += 2 + f.lbl単位数_11.Width

                    '上段
                    f.btn種類_73_73.Top = f.btn種類_11.Top
                    f.btn種類_73_11.Top = f.btn種類_11.Top
                    f.btn種類_73_15.Top = f.btn種類_11.Top
                    f.btn種類_73_21.Top = f.btn種類_11.Top
                    f.btn種類_73_13.Top = f.btn種類_11.Top

                    f.lbl単位数_73_73.Top = f.lbl単位数_11.Top
                    f.lbl単位数_73_11.Top = f.lbl単位数_11.Top
                    f.lbl単位数_73_15.Top = f.lbl単位数_11.Top
                    f.lbl単位数_73_21.Top = f.lbl単位数_11.Top
                    f.lbl単位数_73_13.Top = f.lbl単位数_11.Top

                    f.btn種類_73_73.Visible = True
                    f.btn種類_73_11.Visible = True
                    f.btn種類_73_15.Visible = True
                    f.btn種類_73_21.Visible = True
                    If Is複合型サービス版_認証済み Then
                        f.btn種類_73_13.Visible = True
                        f.lbl単位数_73_13.Visible = True
                        f.btn種類_13.Visible = False
                    End If

                    f.lbl単位数_73_73.Visible = True
                    f.lbl単位数_73_11.Visible = True
                    f.lbl単位数_73_15.Visible = True
                    f.lbl単位数_73_21.Visible = True

                    '下段
                    f.btn種類_99.Left = iボタン左座標
                    f.lbl単位数_99.Left = iラベル左座標
                End If


                ' The 複合型 edition captions the sub-buttons and rotates three of them. 73_13 takes
                ' 通所's slot, 73_15 takes 宿泊's slot, and 73_21 takes the old 73_13 slot. The
                ' resulting order is 初期, 訪問, 訪問看護, 通所, 宿泊.
                If Is複合型サービス版_認証済み Then
                    f.btn種類_73_73._My文字列 = s介護名初期
                    f.btn種類_73_11._My文字列 = s介護名訪問
                    f.btn種類_73_13._My文字列 = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(77, en.小規模多機能サービス種別.複合型サービス_訪問看護)
                    f.btn種類_73_15._My文字列 = s介護名通所
                    f.btn種類_73_21._My文字列 = s介護名宿泊

                    ' All three Lefts are captured before any move, so the rotation never reads a
                    ' position that has already been changed.
                    Dim i左座標_通所 As Integer = f.btn種類_73_15.Left
                    Dim i左座標_宿泊 As Integer = f.btn種類_73_21.Left
                    Dim i左座標_訪問看護 As Integer = f.btn種類_73_13.Left
                    f.btn種類_73_13.Left = i左座標_通所
                    ' Each label is aligned to its button's new Left rather than to the label
                    ' running coordinate.
                    f.lbl単位数_73_13.Left = f.btn種類_73_13.Left

                    f.btn種類_73_15.Left = i左座標_宿泊
                    f.lbl単位数_73_15.Left = f.btn種類_73_15.Left

                    f.btn種類_73_21.Left = i左座標_訪問看護
                    f.lbl単位数_73_21.Left = f.btn種類_73_21.Left

                End If
            Else
                ' Without the 小規模多機能 edition, all five 73 sub-buttons and their labels are hidden.
                f.btn種類_73_73.Visible = False
                f.btn種類_73_11.Visible = False
                f.btn種類_73_15.Visible = False
                f.btn種類_73_21.Visible = False
                f.btn種類_73_13.Visible = False

                f.lbl単位数_73_73.Visible = False
                f.lbl単位数_73_11.Visible = False
                f.lbl単位数_73_15.Visible = False
                f.lbl単位数_73_21.Visible = False
                f.lbl単位数_73_13.Visible = False

            End If


            ' The checkbox is created at runtime, lined up 2 px above chk計画書参照 and at btn実績からプラン's
            ' Left, and seeded from the ini setting. It starts hidden and is sent behind other
            ' controls.
            Me.mChk実回数を表示 = New CheckBox
            f.Controls.Add(Me.mChk実回数を表示)
            With Me.mChk実回数を表示
                .Top = CType(クライアントForm, f予定管理_スケジュール_画面).chk計画書参照.Top - 2
                .Left = CType(クライアントForm, f予定管理_スケジュール_画面).btn実績からプラン.Left + 0
                .Text = "実回数表示"
                .Width = 90
                .Checked = PropIni.Is提供票画面の実績回数の表示
                .SendToBack()
                .Visible = False
            End With
            f.PictureBox1.SendToBack()

            ' btn実績からプラン is raised 16 px after the checkbox has already copied its Left, so only
            ' the button moves.
            With CType(クライアントForm, f予定管理_スケジュール_画面).btn実績からプラン
                .Top = .Top - 16
            End With

            ' The provision-sheet view reads the same ini flag as the checkbox, so the two start
            ' out in agreement.
            f.Myビュー_提供票1.Is実回数の表示 = PropIni.Is提供票画面の実績回数の表示


            f.My利用者パネル1._MyMajorNo = Run.MajorNo

            f.My利用者パネル1.Refresh()


            '月間ビュー背景の横線を作成
            Me.pic月間ビュー_青い横線_上段 = New PictureBox
            f.Controls.Add(Me.pic月間ビュー_青い横線_上段)
            Me.pic月間ビュー_青い横線_下段 = New PictureBox
            f.Controls.Add(Me.pic月間ビュー_青い横線_下段)
            Me.pic月間ビュー_青い横線_短期系と福祉用具の境界 = New PictureBox
            f.Controls.Add(Me.pic月間ビュー_青い横線_短期系と福祉用具の境界)
            Me.pic月間ビュー_青い縦線 = New PictureBox
            f.Controls.Add(Me.pic月間ビュー_青い縦線)

            '（非表示の）ドラッグ時に表示するボタンを追加
            Me.btnドラッグ中サービス種類 = New PictureBox
            With Me.btnドラッグ中サービス種類
                .Cursor = System.Windows.Forms.Cursors.Hand
            End With

            f.Controls.Add(Me.btnドラッグ中サービス種類)


            '担当者コンボを初期化
            Me.m担当者コンボ = New ComboBox
            With Me.m担当者コンボ
                .Font = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
                .DropDownStyle = ComboBoxStyle.DropDownList
                .Left = f.btn保存.Left - 372 - 36
                .Top = f.btn保存.Top - 3
                .Width = 115
                .DropDownWidth = 220


                .Height = 30
                .Visible = False
                .TabStop = False
                .BringToFront()
            End With
            f.Controls.Add(Me.m担当者コンボ)
            AddHandler Me.m担当者コンボ.SelectedIndexChanged, AddressOf Me.クライアントForm_担当者コンボClick


            '自費優先順位関連
            Me.m優先ボタン_List = New MyButton() {f.btn自費優先1, f.btn自費優先2, f.btn自費優先3, f.btn自費優先4}
            Me.m制限給付ボタン_List = New MyButton() {f.btn制限給付1, f.btn制限給付2, f.btn制限給付3, f.btn制限給付4}
            Me.m実施チェックボックス_List = New CheckBox() {New CheckBox, New CheckBox, New CheckBox, New CheckBox}
            For i = 0 To Me.m実施チェックボックス_List.Length - 1
                With Me.m実施チェックボックス_List(i)
                    .Top = Me.m優先ボタン_List(i).Top
                    .Width = 16
                    .Height = 16
                    .Left = 168

                    Me.m優先ボタン_List(0).Parent.Controls.Add(Me.m実施チェックボックス_List(i))

                    ' These label and visibility settings do not depend on i, so repeating them
                    ' four times gives the same result. In 居宅支援 plans the checkboxes and their
                    ' caption are hidden and the per-provider planned units label is shown.
                    If Isサービス提供モード AndAlso Me.Isプラン Then f.lbl実施ﾁｪｯｸ.Text = "受取ﾁｪｯｸ"
                    If Is居宅支援モード AndAlso Me.Isプラン Then
                        .Visible = False
                        f.lbl実施ﾁｪｯｸ.Visible = False
                        f.lbl事業所別単位数_計画分.Visible = True
                    End If

                    If Me.Isプラン Then
                        f.Label10.Visible = False

                    End If
                End With
            Next

            '削除処理
            f.btnプランの一括削除.Visible = False
            f.btn印刷.Visible = False
            f.btn保存.Visible = False
            f.btn自費優先順位のクリア.Visible = False

            ' In a plan under 計画 mode, the provision-sheet format button is recaptioned to open
            ' the usage-sheet format setting.
            If Me.Is計画モード AndAlso Me.Isプラン Then
                f.btn表示形式_提供票._My文字列 = "利用票形式設定"
            End If


            '単位数関連
            f.lbl単位数情報_利用分.Text = "予定分"
            f.Label10.Text = "予定分"
            If Me.Is実績 Then
                f.lbl単位数情報_利用分.Text = "実績分"
                f.Label10.Text = "実績分"
            End If
            ' Zero placeholders are set first because the mirrored labels below copy these Texts
            ' at creation time.
            f.単位数_利用分.Text = "0 単位"
            f.単位数_限度額.Text = "単位"
            f.金額_保険分.Text = "0 円"
            f.金額_公費分.Text = "0 円"
            f.金額_利用者負担分.Text = "0 円"
            f.日数_前月末までの連続利用分.Text = "0 日"
            f.日数_当月初からの連続利用分.Text = "0 日"
            f.日数_継続利用分.Text = "0 日"
            f.Label4.Text = ""
            f.Label13.Text = ""
            f.Label19.Text = ""

            ' This group box mirrors grp単位数情報 for the provision-sheet view. It copies the
            ' original's size, caption and colour and is placed at a fixed location.
            Me.mGrp提供票View_単位数情報 = New GroupBox()
            f.Controls.Add(Me.mGrp提供票View_単位数情報)
            With Me.mGrp提供票View_単位数情報
                .Size = New Size(f.grp単位数情報.Width, f.grp単位数情報.Height)
                .Location = New Point(30, 488)
                .Text = f.grp単位数情報.Text
                .ForeColor = f.grp単位数情報.ForeColor

                .BringToFront()
            End With

            ' The cost-share box has a fixed 400×52 size and sits on the same Top as the units
            ' box.
            Me.mGrp提供票View_負担額情報 = New GroupBox()
            f.Controls.Add(Me.mGrp提供票View_負担額情報)
            With Me.mGrp提供票View_負担額情報
                .Size = New Size(400, 52)
                .Location = New Point(264, Me.mGrp提供票View_単位数情報.Top)
                .Text = f.grp負担額情報.Text
                .ForeColor = f.grp負担額情報.ForeColor

                .BringToFront()
            End With
            Me.mGrp提供票View_ショート日数 = New GroupBox()
            f.Controls.Add(Me.mGrp提供票View_ショート日数)
            With Me.mGrp提供票View_ショート日数
                .Size = New Size(300, Me.mGrp提供票View_負担額情報.Height)
                ' Right-aligns the box with base事業所別_単位数. The Width used here is already 300, so
                ' for example a base at Left 400 with Width 600 puts this box at Left 700.
                .Location = New Point(f.base事業所別_単位数.Left + f.base事業所別_単位数.Width - Me.mGrp提供票View_ショート日数.Width, Me.mGrp提供票View_単位数情報.Top)
                .Text = f.grpショート関連情報.Text
                .ForeColor = f.grpショート関連情報.ForeColor

                .BringToFront()
            End With


            ' Each mirrored label copies Text and position from its designer counterpart once.
            ' Later changes to the designer label are not carried over, so updates must set these
            ' labels directly.
            Me.mLbl単位数情報_予定または実績分_見出し = New Label()
            Me.mGrp提供票View_単位数情報.Controls.Add(Me.mLbl単位数情報_予定または実績分_見出し)
            With Me.mLbl単位数情報_予定または実績分_見出し
                .Text = f.lbl単位数情報_利用分.Text
                .Location = New Point(f.lbl単位数情報_利用分.Left, f.lbl単位数情報_利用分.Top)
                .Height = 15
                .ForeColor = Color.Black
                .Visible = True
            End With

            Me.mLbl単位数情報_予定または実績分_数値 = New Label()
            Me.mGrp提供票View_単位数情報.Controls.Add(Me.mLbl単位数情報_予定または実績分_数値)
            With Me.mLbl単位数情報_予定または実績分_数値
                .Text = f.単位数_利用分.Text
                Dim 保険左座標 As Integer = Me.mLbl単位数情報_予定または実績分_見出し.Left + Me.mLbl単位数情報_予定または実績分_見出し.Width
                ' The number sits at the designer value label's Left and shares the heading's Top
                ' and height. It is right-aligned so that the digits line up.
                .Location = New Point(f.単位数_利用分.Left, Me.mLbl単位数情報_予定または実績分_見出し.Top)
                .ForeColor = Color.Black
                .AutoSize = False
                .Size = New Size(f.単位数_利用分.Width, Me.mLbl単位数情報_予定または実績分_見出し.Height)
                .TextAlign = ContentAlignment.MiddleRight
                .BringToFront()
                .Visible = True
            End With
            '
            Me.mLbl単位数情報_限度対象外_見出し = New Label()
            Me.mGrp提供票View_単位数情報.Controls.Add(Me.mLbl単位数情報_限度対象外_見出し)
            With Me.mLbl単位数情報_限度対象外_見出し
                .Text = f.Label6.Text
                .Location = New Point(f.Label6.Left, f.Label6.Top)
                .Size = New Size(95, Me.mLbl単位数情報_予定または実績分_見出し.Height)
                .ForeColor = Color.Black
                .Visible = True
            End With

            ' The other value labels reuse this first value label's size and alignment, so
            ' resizing it changes all of them.
            Me.mLbl単位数情報_限度対象外_数値 = New Label()
            Me.mGrp提供票View_単位数情報.Controls.Add(Me.mLbl単位数情報_限度対象外_数値)
            With Me.mLbl単位数情報_限度対象外_数値
                .Text = Me.mLbl単位数情報_予定または実績分_数値.Text
                .Location = New Point(f.Label4.Left, f.Label4.Top)
                .ForeColor = Color.Black
                .AutoSize = False
                .Size = New Size(Me.mLbl単位数情報_予定または実績分_数値.Width, Me.mLbl単位数情報_予定または実績分_数値.Height)
                .TextAlign = Me.mLbl単位数情報_予定または実績分_数値.TextAlign
                .Visible = True
            End With
            '

            Me.mLbl単位数情報_限度内_見出し = New Label()
            Me.mGrp提供票View_単位数情報.Controls.Add(Me.mLbl単位数情報_限度内_見出し)
            With Me.mLbl単位数情報_限度内_見出し
                .Text = f.Label18.Text
                .Location = New Point(f.Label18.Left, f.Label18.Top)
                .Size = New Size(95, Me.mLbl単位数情報_予定または実績分_見出し.Height)
                .ForeColor = Color.Black
                .Visible = True
            End With

            Me.mLbl単位数情報_限度内_数値 = New Label()
            Me.mGrp提供票View_単位数情報.Controls.Add(Me.mLbl単位数情報_限度内_数値)
            With Me.mLbl単位数情報_限度内_数値
                .Text = f.Label13.Text
                Dim _左座標 As Integer = Me.mLbl単位数情報_限度内_見出し.Left + Me.mLbl単位数情報_限度内_見出し.Width

                .Location = New Point(f.Label13.Left, f.Label13.Top)
                .ForeColor = Color.Black
                .AutoSize = False
                .Size = New Size(Me.mLbl単位数情報_予定または実績分_数値.Width, Me.mLbl単位数情報_予定または実績分_数値.Height)
                .TextAlign = Me.mLbl単位数情報_予定または実績分_数値.TextAlign
                .Visible = True
            End With
            '

            Me.mLbl単位数情報_支給限度単位数_見出し = New Label()
            Me.mGrp提供票View_単位数情報.Controls.Add(Me.mLbl単位数情報_支給限度単位数_見出し)
            With Me.mLbl単位数情報_支給限度単位数_見出し
                .Text = f.Label42.Text
                .AutoSize = False
                .Width = 80
                .Location = New Point(f.Label42.Left, f.Label42.Top)
                .Height = Me.mLbl単位数情報_予定または実績分_見出し.Height
                .ForeColor = Color.Black
                .Visible = True
            End With

            Me.mLbl単位数情報_支給限度単位数_数値 = New Label()
            Me.mGrp提供票View_単位数情報.Controls.Add(Me.mLbl単位数情報_支給限度単位数_数値)
            With Me.mLbl単位数情報_支給限度単位数_数値
                .Text = f.単位数_限度額.Text
                .Location = New Point(f.単位数_限度額.Left, f.単位数_限度額.Top)
                .ForeColor = Color.Black
                .AutoSize = False
                .Size = New Size(Me.mLbl単位数情報_予定または実績分_数値.Width, Me.mLbl単位数情報_予定または実績分_数値.Height)
                .TextAlign = Me.mLbl単位数情報_予定または実績分_数値.TextAlign
                .Visible = True
            End With
            '
            Me.mLbl単位数情報_超過分_見出し = New Label()
            Me.mGrp提供票View_単位数情報.Controls.Add(Me.mLbl単位数情報_超過分_見出し)
            With Me.mLbl単位数情報_超過分_見出し
                .Text = f.Label3.Text
                .Location = New Point(f.Label3.Left, f.Label3.Top)
                .Height = Me.mLbl単位数情報_予定または実績分_見出し.Height
                .ForeColor = Color.Black
                .Visible = True
            End With

            Me.mLbl単位数情報_超過分_数値 = New Label()
            Me.mGrp提供票View_単位数情報.Controls.Add(Me.mLbl単位数情報_超過分_数値)
            With Me.mLbl単位数情報_超過分_数値
                .Text = f.Label19.Text
                .Location = New Point(f.Label19.Left, f.Label19.Top)
                .ForeColor = Color.Black
                .AutoSize = False
                .Size = New Size(Me.mLbl単位数情報_予定または実績分_数値.Width, Me.mLbl単位数情報_予定または実績分_数値.Height)
                .TextAlign = Me.mLbl単位数情報_予定または実績分_数値.TextAlign
                .BringToFront()
                .Visible = True
            End With

            Me.mLbl負担額情報_保険負担額_見出し = New Label()
            Me.mGrp提供票View_負担額情報.Controls.Add(Me.mLbl負担額情報_保険負担額_見出し)
            With Me.mLbl負担額情報_保険負担額_見出し
                .Text = f.Label39.Text
                .Location = New Point(f.Label39.Left, f.Label39.Top)
                .Height = f.Label39.Height
                .ForeColor = Color.Black
                .Visible = True
            End With
            Me.mLbl負担額情報_保険負担額_金額 = New Label()
            Me.mGrp提供票View_負担額情報.Controls.Add(Me.mLbl負担額情報_保険負担額_金額)
            With Me.mLbl負担額情報_保険負担額_金額
                .Text = f.金額_保険分.Text
                .Location = New Point(f.金額_保険分.Left, f.金額_保険分.Top)
                .Size = New Size(f.金額_保険分.Width, f.金額_保険分.Height)
                .ForeColor = Color.Black
                .AutoSize = False
                .TextAlign = ContentAlignment.MiddleRight
                .BringToFront()
                .Visible = True
            End With
            '
            Me.mLbl負担額情報_公費負担額_見出し = New Label()
            Me.mGrp提供票View_負担額情報.Controls.Add(Me.mLbl負担額情報_公費負担額_見出し)
            With Me.mLbl負担額情報_公費負担額_見出し
                .Text = f.Label7.Text
                .Location = New Point(f.Label7.Left, f.Label7.Top)
                .Height = f.Label7.Height
                .ForeColor = Color.Black
                .Visible = True
            End With
            Me.mLbl負担額情報_公費負担額_金額 = New Label()
            Me.mGrp提供票View_負担額情報.Controls.Add(Me.mLbl負担額情報_公費負担額_金額)
            With Me.mLbl負担額情報_公費負担額_金額
                .Text = f.金額_公費分.Text
                .Location = New Point(f.金額_公費分.Left, f.金額_公費分.Top)
                .Size = New Size(f.金額_公費分.Width, f.金額_公費分.Height)
                .ForeColor = Color.Black
                .AutoSize = False
                .TextAlign = ContentAlignment.MiddleRight
                .BringToFront()
                .Visible = True
            End With
            '
            Me.mLbl負担額情報_利用者負担額_見出し = New Label()
            Me.mGrp提供票View_負担額情報.Controls.Add(Me.mLbl負担額情報_利用者負担額_見出し)
            With Me.mLbl負担額情報_利用者負担額_見出し
                .Text = f.Label8.Text
                ' Unlike the other headings, the user-share heading and value use fixed X
                ' positions of 200 and 300 on the public-funding heading's row.
                .Location = New Point(200, Me.mLbl負担額情報_公費負担額_見出し.Top)
                .Height = f.Label8.Height
                .ForeColor = Color.Black
                .Visible = True
            End With

            Me.mLbl負担額情報_利用者負担額_数値 = New Label()
            Me.mGrp提供票View_負担額情報.Controls.Add(Me.mLbl負担額情報_利用者負担額_数値)
            With Me.mLbl負担額情報_利用者負担額_数値
                .Text = f.金額_利用者負担分.Text
                .Location = New Point(300, Me.mLbl負担額情報_利用者負担額_見出し.Top)
                .Size = New Size(f.金額_利用者負担分.Width, f.金額_利用者負担分.Height)
                .ForeColor = Color.Black
                .AutoSize = False
                .TextAlign = ContentAlignment.MiddleRight
                .BringToFront()
                .Visible = True
            End With

            '
            Me.mLblショート日数_前月末連続利用分_見出し = New Label()
            Me.mGrp提供票View_ショート日数.Controls.Add(Me.mLblショート日数_前月末連続利用分_見出し)
            With Me.mLblショート日数_前月末連続利用分_見出し
                .Text = f.lbl前月末連続利用分.Text
                .Location = New Point(18, 17)
                .Height = 12
                .ForeColor = Color.Black
                .AutoSize = True
                .Visible = True
            End With
            Me.mLblショート日数_前月末連続利用分_数値 = New Label()
            Me.mGrp提供票View_ショート日数.Controls.Add(Me.mLblショート日数_前月末連続利用分_数値)
            With Me.mLblショート日数_前月末連続利用分_数値
                .Text = f.日数_前月末までの連続利用分.Text
                .Location = New Point( _
                                      Me.mLblショート日数_前月末連続利用分_見出し.Left + Me.mLblショート日数_前月末連続利用分_見出し.Width + 10, _
                                      Me.mLblショート日数_前月末連続利用分_見出し.Top _
                                      )
                .Size = New Size(40, Me.mLblショート日数_前月末連続利用分_見出し.Height)
                .AutoSize = False
                .TextAlign = ContentAlignment.MiddleRight
                .ForeColor = Color.Black
                .Visible = True
            End With

            Me.mLblショート日数_当月初連続利用分_見出し = New Label()
            Me.mGrp提供票View_ショート日数.Controls.Add(Me.mLblショート日数_当月初連続利用分_見出し)
            With Me.mLblショート日数_当月初連続利用分_見出し
                .Text = f.lbl当月初連続利用分.Text
                .Location = New Point(Me.mLblショート日数_前月末連続利用分_見出し.Left, Me.mLblショート日数_前月末連続利用分_見出し.Top + Me.mLblショート日数_前月末連続利用分_見出し.Height + 5)
                .Height = 12
                .ForeColor = Color.Black
                .AutoSize = True
                .Visible = True
            End With

            Me.mLblショート日数_当月初連続利用分_数値 = New Label()
            Me.mGrp提供票View_ショート日数.Controls.Add(Me.mLblショート日数_当月初連続利用分_数値)
            With Me.mLblショート日数_当月初連続利用分_数値
                .Text = f.日数_当月初からの連続利用分.Text
                .Location = New Point( _
                                      Me.mLblショート日数_前月末連続利用分_数値.Left, _
                                      Me.mLblショート日数_当月初連続利用分_見出し.Top _
                                      )
                .Size = New Size(Me.mLblショート日数_前月末連続利用分_数値.Width, Me.mLblショート日数_前月末連続利用分_数値.Height)
                .AutoSize = False
                .TextAlign = ContentAlignment.MiddleRight
                .ForeColor = Color.Black
                .Visible = True
            End With


            ' The continuing-use pair sits on the second row, 10 px right of the current-month
            ' value.
            Me.mLblショート日数_継続利用分_見出し = New Label()
            Me.mGrp提供票View_ショート日数.Controls.Add(Me.mLblショート日数_継続利用分_見出し)
            With Me.mLblショート日数_継続利用分_見出し
                .Text = f.lbl継続利用分.Text
                .Location = New Point( _
                     Me.mLblショート日数_当月初連続利用分_数値.Left + Me.mLblショート日数_当月初連続利用分_数値.Width + 10, _
                     Me.mLblショート日数_当月初連続利用分_見出し.Top _
                     )
                .Height = 12
                .ForeColor = Color.Black
                .AutoSize = True
                .Visible = True
            End With


            Me.mLblショート日数_継続利用分_数値 = New Label()
            Me.mGrp提供票View_ショート日数.Controls.Add(Me.mLblショート日数_継続利用分_数値)
            With Me.mLblショート日数_継続利用分_数値
                .Text = f.日数_継続利用分.Text
                .Location = New Point( _
                                      Me.mLblショート日数_継続利用分_見出し.Left + Me.mLblショート日数_継続利用分_見出し.Width + 10, _
                                      Me.mLblショート日数_継続利用分_見出し.Top _
                                      )
                .Size = New Size(Me.mLblショート日数_当月初連続利用分_数値.Width, Me.mLblショート日数_当月初連続利用分_数値.Height)
                .AutoSize = False
                .TextAlign = ContentAlignment.MiddleRight
                .ForeColor = Color.Black
                .Visible = True

            End With


            ' For actuals, the 請求対象外 checkbox is created only in サービス提供 mode and placed 30 px
            ' right of the plan-status area. The plan-status area itself stays visible only in
            ' 居宅支援 mode or for a plan.
            If Me.Is実績 Then
                If Isサービス提供モード Then '居宅なら人員情報画面で指定
                    Me.objChk請求対象外 = New CheckBox
                    With Me.objChk請求対象外
                        .Text = "請求対象外"
                        クライアントForm.Controls.Add(Me.objChk請求対象外)

                        .Left = クライアントForm.baseプラン状態.Left + 30
                        .Top = クライアントForm.baseプラン状態.Top
                        .BringToFront()

                        AddHandler Me.objChk請求対象外.CheckedChanged, AddressOf Me.クライアントForm_chk請求対象外Click
                    End With
                End If
                f.baseプラン状態.Visible = If(Is居宅支援モード OrElse Me.Isプラン, True, False)
                f.PictureBox1.Image = My.Resources.背景_5_実績
                f.btnプランの一括削除.Text = "実績のクリア"
                f.Myビュー_提供票1._My提供票_ボタン表示 = en.提供票_ボタン表示.実績
                f.btn表示形式_週間.Visible = False

                f.picプラン状態_結合バー_1.Visible = False '実績なら表示しない
                f.btn状態_試算.Visible = False
                ' For actuals, the plan-from-actuals button shows only when its debug ini flag is
                ' set. In the plan branch it is always hidden.
                f.btn実績からプラン.Visible = PropIni.IsDebug_実績からプラン
            Else
                f.Myビュー_提供票1._My提供票_ボタン表示 = en.提供票_ボタン表示.予定
                f.btn表示形式_週間.Visible = True
                f.picプラン状態_結合バー_1.Visible = True
                f.btn状態_試算.Visible = True
                f.btn実績からプラン.Visible = False

            End If

            '制限給付 / 制限超過オプション用
            Me.init利用者負担額トグルボタン()


            '月間ビュー　提供票画面　参照用（限度額内か、限度額超過か、自費のみか)
            AddHandler f.btn確定ロック中._MyClick, AddressOf Me.クライアントForm_btn確定のロックClick

            Me.AddHandler_Sub()  'CreateControlList()より先に行う


            ' The form is registered with Run, and marked loaded, only when this screen is not the
            ' TOP screen.
            If Run.MajorNo <> en.タブボタン_番号.TOP画面 Then
                Run.クライアントForm = Me.クライアントForm
                Run.クライアントFormLoadCompeted = True '2012/06/28
            End If

            ' The control list built from the form is handed with DB_TBL_NAME to the plan data
            ' object. The handlers must already be attached at this point.
            Dim ctrlList As List(Of cItemData)
            ctrlList = MyBase.CreateControlList()

            Me.mData = New cデータ_プラン_メイン(ctrlList, DB_TBL_NAME)



            ' The first match wins. A plan on page 0 opens the weekly view, page 2 the provision
            ' sheet and page 3 the calendar. Any other page keeps the monthly default. A plan on
            ' page 2, for example, fails the first test and opens the provision sheet.
            If Me.Isプラン AndAlso 0 = Run.PageNo Then
                mView表示形式 = en.View表示形式.週間
            ElseIf 2 = Run.PageNo Then
                mView表示形式 = en.View表示形式.提供票
            ElseIf 3 = Run.PageNo Then
                mView表示形式 = en.View表示形式.カレンダー
            Else
                If Me.Is実績 Then
                    mView表示形式 = en.View表示形式.月間
                End If
            End If


            ' On the TOP screen, a read is run only to warm the cache.
            If Run.MajorNo = en.タブボタン_番号.TOP画面 Then
                initキャッシュのための空読み()
            End If



            'ターミナルケア算定
            Dim iターミナル事業所数 As Integer = 0
            ' The lookup returns a provider that can claim terminal care (or Nothing) and passes a
            ' provider count back through iターミナル事業所数.
            Dim udtターミナル事業所 As cCashJigyosyo = Me.f_getターミナル算定可能事業所(iターミナル事業所数)
            Me.objBtnターミナルケア算定 = New MyButton
            Me.クライアントForm.Controls.Add(Me.objBtnターミナルケア算定)
            With Me.objBtnターミナルケア算定
                .BringToFront()
                ' Shown only for actuals in サービス提供 mode when an eligible provider was found. It is
                ' placed 2 px below the parent panel of lst事業所別_単位数.
                .Visible = If(Isサービス提供モード AndAlso udtターミナル事業所 IsNot Nothing AndAlso Is実績, True, False)

                .Left = CType(クライアントForm, f予定管理_スケジュール_画面).lst事業所別_単位数.Parent.Left
                .Top = CType(クライアントForm, f予定管理_スケジュール_画面).lst事業所別_単位数.Parent.Top + CType(クライアントForm, f予定管理_スケジュール_画面).lst事業所別_単位数.Parent.Height + 2
                .Width = 160
                .Height = 16

                ._My文字列 = "介護 ターミナルケア算定"
                ' Called after position and caption are set, so the display routine works on the
                ' fully configured button.
                Call Me.dispBtnターミナルケア算定()

            End With

            AddHandler Me.objBtnターミナルケア算定._MyClick, AddressOf Me.クライアントForm_btnターミナルケアClick

        End Using

    End Sub

#End Region


End Class
