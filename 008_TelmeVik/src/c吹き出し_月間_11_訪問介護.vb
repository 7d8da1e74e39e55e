' Drives the speech-balloon edit dialog for one 訪問介護 schedule entry: it creates the form
' f吹き出し_11_訪問介護, attaches handlers to its controls, and hands those controls to the base class
' c吹き出し_画面_共通 through the overridden 画面_ properties. The constructor copies the day list and
' office lists and prepares a tooltip for the previous service code. クライアントForm_Myプログラム開始 then
' initializes the controls and calls 初期表示処理, which loads the c月間スケジュール11_訪問介護 record into the
' form. After that, each control change leads to InvokeScreen2Data, which writes the form state
' back into the record and rebuilds the service-code combo through makeComboサービスコード. All handlers
' share the flag mIsScreen2Dataの処理中, which suppresses nested updates while the record or the combo
' is being rewritten.
Option Strict Off
Option Explicit On

Public Class c吹き出し_月間_11_訪問介護
    Inherits c吹き出し_画面_共通

    ''' <summary>
    ''' The dialog form. The constructor creates it and installs it as Run.クライアントForm, after saving
    ''' the previous form in Run.SaveクライアントForm.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_11_訪問介護

    Public mData As TelmeVik.c吹き出し_データ_共通
    ''' <summary>
    ''' Copy of the caller's per-day flags, indexed 1 to 31 with index 0 unused. It stays all False
    ''' when the caller passes Nothing.
    ''' </summary>
    Private m提供票日付リスト() As Boolean
    ''' <summary>
    ''' Office keys passed to check初回加算_初期表示 and check初回加算_事業所変更時, which decide the state of the
    ''' first-visit addition checkbox.
    ''' </summary>
    Private m初回加算事業所リスト As List(Of String)

    ''' <summary>
    ''' Text shown by the combo's MouseMove tooltip. It is set only when the constructor receives a
    ''' previous service code; otherwise it stays empty and no tooltip appears.
    ''' </summary>
    Private mToolTipText_cmbサービスコード As String
    ''' <summary>
    ''' Guard against nested updates. The constructor sets it True so that control events fired
    ''' during setup are ignored, and 初期表示処理 clears it at the end. It is raised again while
    ''' InvokeScreen2Data runs or while code changes the combo selection.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean
    ''' <summary>
    ''' Office defaults loaded by s_set事業所情報デフォルト値. Only the first character of each is compared;
    ''' for example, "1" to "4" correspond to the four specific-office addition radio buttons.
    ''' </summary>
    Private m事業所加算_デフォルト値 As String
    Private m介護内容区分_通院等乗降介助_デフォルト値 As String
    Private m介護内容区分_身体介護_デフォルト値 As String
    Private m介護内容区分_生活援助_デフォルト値 As String
    Private mサービス提供責任者２級減算_デフォルト値 As String
    Private m日中の身体介護20分未満体制_デフォルト値 As String
    ''' <summary>
    ''' Last mouse position over the combo, so the tooltip is shown again only when the pointer
    ''' actually moves.
    ''' </summary>
    Private mToolTipXY As Point
    ''' <summary>
    ''' Code and name of the last combo row the user chose, kept by クライアントForm_cmbサービスコード_選択 so that
    ''' makeComboサービスコード can reselect an equivalent row after the list is rebuilt.
    ''' </summary>
    Private m直前のサービスコード As String
    Private m直前のサービス名称 As String
    ''' <summary>
    ''' Row text after the first space, with any ・ suffix kept. It is compared with the new list
    ''' entries to restore an exact selection.
    ''' </summary>
    Private mコンボ行選択用_サービス名称 As String

    ''' <summary>
    ''' Search entry that holds a code, a name and a computed sort key. s_Add builds the key, and
    ''' Compare orders entries by that key alone.
    ''' </summary>
    Public Class cサービスコード検索リスト
        Implements Generic.IComparer(Of cサービスコード検索リスト)
        Public コード As String
        Public 名称 As String
        Public ソート用名称 As String
        ''' <summary>
        ''' Adds an entry unless the list is Nothing or already holds the code, so the first entry
        ''' for a code wins. The key is a prefix, then a digit, then the name. The prefix is "01"
        ''' for priority entries, "02" for priority names that contain 生 but not 身, and "90" for
        ''' non-priority entries. The digit is "5" when the time band and the name agree, otherwise
        ''' "6". Example: a priority entry with band "" and name 身体1 gets the key "015身体1".
        ''' </summary>
        Public Shared Sub s_Add(ByVal ioList As List(Of cサービスコード検索リスト), _
                                ByVal iCode As String, ByVal iMeisyo As String, ByVal iJikantai As String, _
                                ByVal is優先して先頭に並べる As Boolean, Optional ByVal i身体_最低分数 As Integer = -1, _
                                Optional ByVal i身体_最高分数 As Integer = -1)
            If ioList Is Nothing Then Return
            For Each c As TelmeVik.c吹き出し_月間_11_訪問介護.cサービスコード検索リスト In ioList
                If c.コード = iCode Then Return
            Next
            Dim i As New cサービスコード検索リスト
            ioList.Add(i)
            With i
                .コード = iCode
                .名称 = iMeisyo
                ' The empty branches mark a match: both texts contain 夜, or both contain 深, or the
                ' band is empty and the name has neither. Only a mismatch reaches the Else.
                If (InStr(iJikantai, "夜") > 0) AndAlso (InStr(iMeisyo, "夜") > 0) Then
                ElseIf (InStr(iJikantai, "深") > 0) AndAlso (InStr(iMeisyo, "深")) > 0 Then
                ElseIf iJikantai = "" AndAlso (InStr(iMeisyo, "夜") = 0) AndAlso (InStr(iMeisyo, "深") = 0) Then
                Else
                    .ソート用名称 &= "6" '夜や深夜なのに、昼にサービスを提供してしまう事＆深夜なのに夜にサービスを提供してしまう時に
                    ' Skips the "5" append, so a mismatched entry gets exactly one digit.
                    GoTo Labe_sort
                End If
                .ソート用名称 &= "5"
Labe_sort:
                If is優先して先頭に並べる Then
                    ' Among priority entries, names with 生 and without 身 sort after the others,
                    ' because "02" follows "01".
                    If (InStr(.名称, "生") > 0) AndAlso (InStr(.名称, "身") = 0) Then
                        .ソート用名称 = "02" & .ソート用名称
                    Else
                        .ソート用名称 = "01" & .ソート用名称
                    End If
                Else
                    .ソート用名称 = "90" & .ソート用名称
                End If
                ' The name goes last, so entries with the same prefix and digit are ordered by
                ' name.
                .ソート用名称 &= iMeisyo
            End With
        End Sub
        ''' <summary>
        ''' Linear search that returns the first entry with the code. It returns Nothing when the
        ''' list is Nothing or has no match.
        ''' </summary>
        Public Shared Function f_Find(ByVal iList As List(Of cサービスコード検索リスト), ByVal iCode As String) As cサービスコード検索リスト
            If iList Is Nothing Then Return Nothing
            For Each c As cサービスコード検索リスト In iList
                If c.コード = iCode Then Return c
            Next
            Return Nothing
        End Function
        ''' <summary>
        ''' Shows the sort key before the code, which makes the computed order visible when entries
        ''' are inspected.
        ''' </summary>
        Public Function ToString() As String
            Return ソート用名称 & " " & コード
        End Function
        Public Function Compare(ByVal x As cサービスコード検索リスト, _
                                ByVal y As cサービスコード検索リスト) As Integer _
            Implements System.Collections.Generic.IComparer(Of cサービスコード検索リスト).Compare
            ' Compares the sort keys as strings and returns -1, +1 or 0. With no Option Compare
            ' statement, the comparison is binary.
            If x.ソート用名称 < y.ソート用名称 Then
                Return -1
            ElseIf x.ソート用名称 > y.ソート用名称 Then
                Return +1
            Else
                Return 0
            End If
        End Function
    End Class

    ''' <summary>
    ''' Prepares the dialog for one schedule record. The guard is raised first so that events are
    ''' ignored, and the form and its handlers are created before the shared data object. The
    ''' previous service code, prefixed with "11", is used to look up a master name for the tooltip.
    ''' It is copied into the record only when more than one day is checked in the supplied list.
    ''' </summary>
    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール11_訪問介護, _
                   ByRef riyosyaInf As c請求_利用者情報, _
                   ByRef i提供票_日付リスト() As Boolean, _
                   ByVal i直前のサービスコード名称 As String, _
                   ByVal i初回加算事業所リスト As List(Of String), _
                   ByVal i中山間地域事業所リスト As List(Of String), _
                   ByVal i中山間地域利用者リスト As List(Of String), _
                   ByVal iスケジュール内全事業所リスト As List(Of String), _
                   Optional ByVal i月間スケジュール_リスト As List(Of c月間DB_データ) = Nothing, _
                   Optional ByVal i週間スケジュール_リスト As List(Of c週間DB_データ) = Nothing)

            ' Raised before any control is touched. 初期表示処理 lowers it once the form has been
            ' filled.
            mIsScreen2Dataの処理中 = True

            ' Tells the office list which service kind to offer, using the record's service kind
            ' parsed as an integer.
            m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)
            Me.クライアントForm = New TelmeVik.f吹き出し_11_訪問介護()
            ' Saves the current global form before replacing it with this dialog's form.
            Run.SaveクライアントForm = Run.クライアントForm
            Run.クライアントForm = Me.クライアントForm
            ' Handlers are attached only after the form exists, because each AddHandler reads a
            ' control from it.
            AddHandler_Sub()

            Dim idx As Integer
            Dim c As List(Of cItemData) = MyBase.CreateControlList() '110511
            ' Wraps the record, the user information and the base-class control list. Later code
            ' reaches the record through mData.スケジュールデータ and casts it back to c月間スケジュール11_訪問介護.
            Me.mData = New c吹き出し_データ_共通(c, riyosyaInf, CType(iスケジュールデータ, c請求_基本))
            ' The optional schedule lists are stored only when given. They feed the
            ' monthly-addition default in s_set生活機能向上加算_デフォルト値.
            If i月間スケジュール_リスト IsNot Nothing Then
                Me.mData._月間スケジュール_リスト = i月間スケジュール_リスト
            End If
            If i週間スケジュール_リスト IsNot Nothing Then
                Me.mData._週間スケジュール_リスト = i週間スケジュール_リスト
            End If
            m初回加算事業所リスト = i初回加算事業所リスト
            チェック用中山間地域事業所リスト = i中山間地域事業所リスト
            チェック用中山間地域利用者リスト = i中山間地域利用者リスト
            チェック用スケジュール内全事業所リスト = iスケジュール内全事業所リスト

            Dim 提供票にチェックがある日数 As Integer = 0
            ' Allocates indexes 0 to 31 so day numbers can be used directly. The caller's array
            ' must also reach index 31.
            ReDim m提供票日付リスト(31)
            If i提供票_日付リスト IsNot Nothing Then
                ' When a day list is supplied, the calendar is disabled, so the days come only
                ' from that list.
                Me.クライアントForm.dateカレンダー.Enabled = False
                For idx = 1 To 31
                    m提供票日付リスト(idx) = i提供票_日付リスト(idx)
                    If i提供票_日付リスト(idx) = True Then 提供票にチェックがある日数 += 1
                Next
            End If

            ' Skipped when no previous code is given, which leaves the tooltip text empty.
            If "" <> i直前のサービスコード名称 Then
                ' With two or more checked days, the previous code is written into the record;
                ' with zero or one, the record keeps its own code.
                If (提供票にチェックがある日数 > 1) Then
                    iスケジュールデータ.サービスコード = i直前のサービスコード名称 '週間登録時のエラーメッセージ表示のため。110607
                End If
                Dim isErr As Integer = 0
                Dim sName As String = ""
                ' Looks up the master name of the full code ("11" plus the previous code), using
                ' the record's actual minutes and its start and end times. sName receives the
                ' name; isErr is not examined afterwards.
                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu_訪問介護専用("11" & i直前のサービスコード名称, _
                        iスケジュールデータ.訪問介護_実サービス時間数, iスケジュールデータ.サービス開始_日時, iスケジュールデータ.サービス終了_日時, sName, isErr)
                mToolTipText_cmbサービスコード = "前回の選択されていたサービスコード：" & "11" & i直前のサービスコード名称 & _
                                " " & sName
            End If

            With Me.クライアントForm.cmbサービスコード
                ' A monospaced font and a 440-pixel drop-down keep the code and name parts of each
                ' row aligned and fully visible.
                .Font = New Font("ＭＳ ゴシック", 9)
                .DropDownWidth = 440 '110512
            End With
        End Sub
#Region "画面コントロールプロパティ"
        ''' <summary>
        ''' Each 画面_ property hands one control of this form to the base class, so the shared logic
        ''' can run on it. The start-date and end-date panels return Nothing because this dialog has
        ''' neither.
        ''' </summary>
        Public Overrides ReadOnly Property 画面_base背景() As System.Windows.Forms.PictureBox
            Get
                Return Me.クライアントForm.base背景
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_picタイトル() As PictureBox
            Get
                Return Me.クライアントForm.picタイトル
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_lblサービス種類タイトル() As System.Windows.Forms.Label
            Get
                Return Me.クライアントForm.lblサービス種類タイトル
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_dateカレンダー() As TelmeVik.MyCalendar
            Get
                Return Me.クライアントForm.dateカレンダー
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_text開始時間() As TelmeVik.MyTime
            Get
                Return Me.クライアントForm.time開始時間
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_text終了時間() As TelmeVik.MyTime
            Get
                Return Me.クライアントForm.time終了時間
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_lbl時間間隔() As System.Windows.Forms.Label
            Get
                Return Me.クライアントForm.lblDuration
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_lbl開始日() As _請求viewer.My3Dパネル
            Get
                Return Nothing
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_lbl終了日() As _請求viewer.My3Dパネル
            Get
                Return Nothing
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_lblMsg() As Label
            Get
                Return Me.クライアントForm.lblMsg
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_lbl単位数() As Label
            Get
                Return Me.クライアントForm.lbl単位数
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_lbl事業所名称() As Label
            Get
                Return Me.クライアントForm.lbl事業所名称
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_OK_ボタン() As Button
            Get
                Return Me.クライアントForm.btnOK
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_Cancel_ボタン() As Button
            Get
                Return Me.クライアントForm.btnCancel
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_削除_ボタン() As Button
            Get
                Return Me.クライアントForm.btn削除
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_ツールチップ() As System.Windows.Forms.ToolTip
            Get
                Return Me.クライアントForm.ToolTip1
            End Get
        End Property
        ''' <summary>
        ''' The generically named controls are mapped to their roles here: CheckBox3 and CheckBox4
        ''' are the mountain-area flags, RadioButton1 to 4 are the treatment-addition levels, and
        ''' CheckBox5 is the same-building reduction.
        ''' </summary>
        Public Overrides ReadOnly Property 画面_中山間地域事業所() As System.Windows.Forms.CheckBox
            Get
                Return Me.クライアントForm.CheckBox3
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_事業所提供地域() As System.Windows.Forms.Panel
            Get
                Return Me.クライアントForm.Panel2
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_中山間地域利用者() As System.Windows.Forms.CheckBox
            Get
                Return Me.クライアントForm.CheckBox4
            End Get
        End Property

        Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし() As RadioButton
            Get
                Return Me.クライアントForm.RadioButton1
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ() As RadioButton
            Get
                Return Me.クライアントForm.RadioButton2
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ() As RadioButton
            Get
                Return Me.クライアントForm.RadioButton3
            End Get
        End Property
        Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ() As RadioButton
            Get
                Return Me.クライアントForm.RadioButton4
            End Get
        End Property

        Public Overrides ReadOnly Property 画面_同一建物居住減算() As CheckBox
            Get
                Return Me.クライアントForm.CheckBox5
            End Get
        End Property
        Public Overrides ReadOnly Property 週間データ用_曜日() As String
            Get
                ' Reads the weekday text from the record, which must be a c月間スケジュール11_訪問介護 or the
                ' cast fails.
                Return CType(mData.スケジュールデータ, c月間スケジュール11_訪問介護).週間データ用_曜日
            End Get
        End Property
#End Region
        ''' <summary>
        ''' Builds a new record for the given start and end times and office. Every service-specific
        ''' field is copied from the current record, along with the base-class treatment and
        ''' same-building values and the user's public-expense list.
        ''' </summary>
        Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本
            Dim スケジュール As c月間スケジュール11_訪問介護 = Nothing
            With CType(mData.スケジュールデータ, c月間スケジュール11_訪問介護)
                スケジュール = New c月間スケジュール11_訪問介護(fc.ToInt(.サービス種類, False), True, _
                                    .更新キー, jjV2, mData.請求_利用者情報.公費リスト, サービス開始日時, サービス終了日時, _
                                    .サービスコード, .サービス区分, .特定事業所加算, .有無_2人訪問, .有無_緊急時訪問加算, _
                                    .有無_初回加算, .訪問介護_実サービス時間数, .有無_サービス提供責任者減算, .有無_生活機能向上連携加算, _
                                    .Is中山間地域_事業所加算, .Is中山間地域_利用者加算, 加算_介護職員処遇改善加算, 加算_同一建物居住減算)
            End With

            Return スケジュール
        End Function

        ''' <summary>
        ''' Controls are initialized first. Weekly mode then gets its own setup, while monthly mode
        ''' shows the calendar. Only after that does 初期表示処理 load the record.
        ''' </summary>
        Public Overrides Sub クライアントForm_Myプログラム開始()
            With Me.クライアントForm
                InitContorols()
                If Me.データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                    InitControls_週間()
                Else
                    .dateカレンダー.Visible = True
                End If
            End With
            初期表示処理()
        End Sub

        Public Overrides Sub クライアントForm_Nothing()
            Me.クライアントForm = Nothing
        End Sub

        Public Overrides Function Getデータ_基本() As cデータ_基本
            Return Me.mData
        End Function

        Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
            Return Me.クライアントForm
        End Function

        ''' <summary>
        ''' Returns True for both new and existing data, without inspecting anything.
        ''' </summary>
        Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
            IsDataOK = True
        End Function

        ''' <summary>
        ''' Checks the chosen service category against the office's care-content settings and adds
        ''' one message to errItems for each conflict. 乗降 requires 通院等乗降介助 to start with "1". 身体 is
        ''' rejected only when neither 身体介護 nor 生活援助 starts with "1".
        ''' </summary>
        Public Overloads Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
            fc._Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")
            errItems = New List(Of String)
            事業所情報_プロパティ_確認 = True
            Dim 事業所加算 = Me.クライアントForm.lbl事業所加算.Text
            With CType(mData.スケジュールデータ, c月間スケジュール11_訪問介護)
                With iキャッシュ_データ
                    ' When all three care-content settings have an empty first character, the
                    ' check ends here and the result stays True with no errors.
                    If ("" = Mid(.詳細_H15_訪問介護_身体介護, 1, 1)) AndAlso _
                        ("" = Mid(.詳細_H15_訪問介護_生活援助, 1, 1)) AndAlso _
                                ("" = Mid(.詳細_H15_訪問介護_通院等乗降介助, 1, 1)) Then
                        Exit Function
                    End If
                    If "1" <> Mid(.詳細_H15_訪問介護_通院等乗降介助, 1, 1) Then
                        If Me.クライアントForm.radioサービス区分_乗降.Checked Then
                            errItems.Add(Me.Edit事業所プロパティMsg("通院乗降", "対応不可"))
                            事業所情報_プロパティ_確認 = False
                        End If
                    End If
                    If "1" <> Mid(.詳細_H15_訪問介護_身体介護, 1, 1) Then
                        If "1" <> Mid(.詳細_H15_訪問介護_生活援助, 1, 1) Then ' 110625
                            If Me.クライアントForm.radioサービス区分_身体.Checked Then
                                errItems.Add(Me.Edit事業所プロパティMsg("身体介護＆生活援助", "対応不可"))
                                事業所情報_プロパティ_確認 = False
                            End If
                        End If
                    End If
                End With
            End With
        End Function

        ''' <summary>
        ''' Loads the record into the controls: office defaults first, then the category, the
        ''' additions and the actual minutes, each taken from the first character of its coded
        ''' field, then the shared setup and the combo. The guard is lowered only at the end, and
        ''' InvokeScreen2Data runs once. The record is therefore rewritten from the finished
        ''' controls rather than on every intermediate event.
        ''' </summary>
        Public Sub 初期表示処理()
            With Me.クライアントForm
                Dim sd As c月間スケジュール11_訪問介護 = CType(mData.スケジュールデータ, c月間スケジュール11_訪問介護)
                ' Office defaults are read only when the record already names an office. The radio
                ' handler's warnings use them.
                If "" <> sd.FK_事業所 Then
                    s_set事業所情報デフォルト値(sd.FK_事業所)
                End If

                ' Coded fields such as "1.身体・生活" are matched on their first character. A category
                ' that is neither 1 nor 2 leaves both buttons unchecked.
                .radioサービス区分_身体.Checked = ("1" = Mid(sd.サービス区分, 1, 1))
                .radioサービス区分_乗降.Checked = ("2" = Mid(sd.サービス区分, 1, 1))

                .chk2人訪問.Checked = ("2" = Mid(sd.有無_2人訪問, 1, 1))

                .radio事業所加算_なし.Checked = ("1" = Mid(sd.特定事業所加算, 1, 1))
                .radio事業所加算_Ⅰ.Checked = ("2" = Mid(sd.特定事業所加算, 1, 1))
                .radio事業所加算_Ⅱ.Checked = ("3" = Mid(sd.特定事業所加算, 1, 1))
                .radio事業所加算_Ⅲ.Checked = ("4" = Mid(sd.特定事業所加算, 1, 1))
                ' The emergency-addition box is visible only under the 実績管理 tab, but its checked
                ' state is loaded in every mode.
                .chk緊急時訪問加算.Visible = (Run.MajorNo = en.タブボタン_番号.実績管理)
                .chk緊急時訪問加算.Checked = ("2" = Mid(sd.有無_緊急時訪問加算, 1, 1))
                .chk初回加算.Checked = Me.check初回加算_初期表示(sd.有無_初回加算, m初回加算事業所リスト, sd.FK_事業所)

                .chk実サービス時間数の強制設定.Enabled = True
                ' Button1 opens the actual-minutes dialog. It starts disabled and is enabled by
                ' ticking the force-setting box.
                .Button1.Enabled = False
                ' Zero minutes is shown as "---"; any other value shows the number itself. The
                ' grey colour marks the label as read-only, since only the Button1 dialog changes
                ' it.
                .lbl実サービス時間数.Text = IIf(0 = sd.訪問介護_実サービス時間数, "---", sd.訪問介護_実サービス時間数)
                .lbl実サービス時間数.ForeColor = Color.FromArgb(128, 128, 128)

                If "" <> sd.FK_事業所 Then
                    Me.s_set生活機能向上加算_デフォルト値()
                End If
                ' CheckBox2 is the service-provider reduction. It is ticked when the record's
                ' value parses as 2.
                .CheckBox2.Checked = (2 = fc.ToInt(sd.有無_サービス提供責任者減算, False))

                初期表示_共通(m提供票日付リスト)
                加算_同一建物居住減算 = (2 = fc.ToInt(CType(mData.スケジュールデータ, c月間スケジュール11_訪問介護).対象_XX_同一建物居住減算, False))
                ' The combo is built while the guard is still raised. ComboBox_Changed therefore
                ' returns early, but クライアントForm_cmbサービスコード_選択 still records any row that gets
                ' selected.
                makeComboサービスコード(.time開始時間.Text, .time終了時間.Text)
                mIsScreen2Dataの処理中 = False
                ' With the guard down, this pass writes the controls into the record and rebuilds
                ' the combo once more.
                Me.InvokeScreen2Data()
            End With

            ' Refreshes the office list after the record has been updated.
            m事業所リスト.RefreshJigyosyoList()
        End Sub
        ''' <summary>
        ''' Copies the form state into the record and rebuilds the combo. It returns True without
        ''' doing anything when either the base guard or the local guard is raised. Otherwise it
        ''' raises the local guard, turns each control into a coded string, stores the strings,
        ''' derives the end time from the actual minutes, and rebuilds the list. After lowering the
        ''' guard, it reruns ComboBox_Changed when a row is selected, so the units are recalculated.
        ''' </summary>
        Public Overrides Function InvokeScreen2Data() As Boolean
            InvokeScreen2Data = True
            If IsScreen2Dataの処理中 Then Return True
            If mIsScreen2Dataの処理中 Then Return True
            mIsScreen2Dataの処理中 = True
            ' The base processing runs first, inside this class's guard.
            MyBase.InvokeScreen2Data()
            Dim Str開始_時間 As String = ""
            Dim Strサービス区分 As String
            Dim Str終了_時間 As String = ""
            Strサービス区分 = ""
            Dim strサービスコード As String, str2人訪問 As String, str事業所加算 As String, str緊急時訪問加算 As String, str初回加算 As String
            Dim iサービス時間 As Integer
            Dim strサービス短縮名 As String
            Dim str生活機能向上加算 As String
            Dim strサービス提供責任者減算 As String
            With CType(mData.スケジュールデータ, c月間スケジュール11_訪問介護)
                str事業所加算 = ""
                ' Checkbox fields default to their "1." code, so an unticked box writes that code
                ' rather than an empty string. Only the office addition and the category default
                ' to empty.
                str2人訪問 = "1.非該当"
                strサービスコード = ""
                str初回加算 = "1.なし"
                str生活機能向上加算 = "1.なし"
                str緊急時訪問加算 = "1.非該当"
                strサービス提供責任者減算 = "1.非該当"
                iサービス時間 = 0
                strサービス短縮名 = ""
                With Me.クライアントForm
                    .btnOK.Enabled = False
                    If .radioサービス区分_身体.Checked Then
                        Strサービス区分 = "1.身体・生活"
                    End If
                    ' When neither category button is checked, the category stays empty, and
                    ' makeComboサービスコード stops with a prompt to choose one.
                    If .radioサービス区分_乗降.Checked Then
                        Strサービス区分 = "2.通院乗降"
                        Str終了_時間 = Str開始_時間
                    End If

                    ' The buttons are tested in order, so the last checked one would win. When
                    ' none is checked, the addition stays empty.
                    If .radio事業所加算_なし.Checked Then
                        str事業所加算 = "1.なし"
                    End If
                    If .radio事業所加算_Ⅰ.Checked Then
                        str事業所加算 = "2.加算Ⅰ"
                    End If
                    If .radio事業所加算_Ⅱ.Checked Then
                        str事業所加算 = "3.加算Ⅱ"
                    End If
                    If .radio事業所加算_Ⅲ.Checked Then
                        str事業所加算 = "4.加算Ⅲ"
                    End If

                    If .chk2人訪問.Checked Then
                        str2人訪問 = "2.該当"
                    End If
                    If .chk緊急時訪問加算.Checked Then
                        str緊急時訪問加算 = "2.該当"
                    End If
                    If .chk初回加算.Checked Then
                        str初回加算 = "2.あり"
                    End If
                    If .CheckBox1.Checked Then ' 生活機能向上加算
                        str生活機能向上加算 = "2.あり"
                    End If
                    If .CheckBox2.Checked Then
                        strサービス提供責任者減算 = "2.該当"
                    End If
                    ' The actual minutes are read back from the label that the minutes dialog
                    ' writes.
                    iサービス時間 = fc.ToInt(.lbl実サービス時間数.Text, False)
                    If .cmbサービスコード.SelectedItem IsNot Nothing Then
                        With CType(.cmbサービスコード.SelectedItem, cComboData)
                            strサービスコード = .内部キー
                            ' The display text is "11", then the code, a space and the name.
                            ' Taking the text from position 8 leaves the name when the code has 4
                            ' characters; for example, "111234 身体1" gives "身体1".
                            strサービス短縮名 = Mid(.表示テキスト情報(0).表示テキスト, 8)
                        End With
                    End If
                    ' Times are taken only when they parse as dates. For 乗降, the end time is then
                    ' forced to equal the start time, because the form hides the end box for that
                    ' category.
                    If IsDate(.time開始時間.Text) Then Str開始_時間 = Me.画面_text開始時間.Text
                    If IsDate(.time終了時間.Text) Then Str終了_時間 = Me.画面_text終了時間.Text
                    If .radioサービス区分_乗降.Checked Then Str終了_時間 = Str開始_時間
                End With
                .サービス区分 = Strサービス区分
                .Is通院乗降 = ("2" = Mid(Strサービス区分, 1, 1))
                ' For 乗降, the record's end date-time is set to its start, so the pair describes a
                ' single moment.
                If .Is通院乗降 = True Then .サービス終了_日時 = .サービス開始_日時
                .特定事業所加算 = str事業所加算
                .有無_2人訪問 = str2人訪問
                .有無_緊急時訪問加算 = str緊急時訪問加算
                .有無_初回加算 = str初回加算
                .有無_生活機能向上連携加算 = str生活機能向上加算
                .有無_サービス提供責任者減算 = strサービス提供責任者減算
                .訪問介護_実サービス時間数 = iサービス時間
                .サービスコード = strサービスコード
                .サービス名称 = strサービス短縮名
                ' Rejects 加算Ⅰ (code 2) combined with the provider reduction (code 2). The guard is
                ' lowered before returning so that later events still run, and the combo is not
                ' rebuilt on this path.
                If 2 = fc.ToInt(.特定事業所加算, False) AndAlso 2 = fc.ToInt(.有無_サービス提供責任者減算, False) Then
                    '「特定事業所加算」が 2.加算Ⅰ のときは「サービス提供者減算」をチェックできません。
                    MsgBox("「特定事業所加算」が 2.加算Ⅰ のときは「サービス提供者減算」をチェックできません")
                    Me.クライアントForm.btnOK.Enabled = False
                    mIsScreen2Dataの処理中 = False
                    Return False
                End If
                ' When actual minutes are set, the end time passed to the combo becomes the start
                ' plus those minutes, whatever the end box says. For example, a start of 9:00 with
                ' 45 minutes gives 9:45.
                If IsDate(Str開始_時間) Then
                    If 0 < iサービス時間 Then
                        Str終了_時間 = fc.d日付関係.時間HM(DateAdd(DateInterval.Minute, iサービス時間, CDate(Str開始_時間)), False)
                    End If
                End If
                加算_同一建物居住減算 = Me.クライアントForm.CheckBox5.Checked

                ' The combo is rebuilt with the possibly adjusted times while the guard is still
                ' raised, so its selection events do not call back into this method.
                makeComboサービスコード(Str開始_時間, Str終了_時間)
            End With
            mIsScreen2Dataの処理中 = False
            ' With the guard lowered, the units for the selected row are recalculated directly.
            If Me.クライアントForm.cmbサービスコード.SelectedItem IsNot Nothing Then
                クライアントForm_ComboBox_Changed(Nothing, Nothing)
            End If
        End Function
        ''' <summary>
        ''' Rebuilds the service-code combo for the given times. It first stops with a prompt in
        ''' lblMsg when any of these is missing: an office, a weekday or day, a valid start time, a
        ''' valid end time (except for 乗降), or a category. It then asks
        ''' Ver4対応_サービスコード.Get_11_ServiceCodeList for parallel name and code arrays plus a default
        ''' index, fills the combo, and picks a row. When no row can be picked, the record's ErrMsg
        ''' and lblMsg ask for a selection.
        ''' </summary>
        Private Sub makeComboサービスコード(ByVal i開始時間Str As String, ByVal i終了時間Str As String)
            With Me.クライアントForm
                Dim サービス時間 As Long = 0
                ' The units label is cleared at the start, so any early exit leaves it blank.
                .lbl単位数.Text = ""
                If "" = mData.スケジュールデータ.FK_事業所 Then
                    .lblMsg.Text = "事業所を指定してください"
                    Exit Sub
                End If
                If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                    Dim i曜日ボタンON As Boolean = False
                    ' In weekly mode, at least one weekday button must be selected.
                    For Each b As MyButton In 画面_曜日ボタン
                        If b IsNot Nothing Then
                            If b._MyIs選択状態 Then
                                i曜日ボタンON = True : Exit For
                            End If
                        End If
                    Next
                    If i曜日ボタンON = False Then
                        .lblMsg.Text = "曜日を指定してください"
                        Exit Sub
                    End If
                Else
                    Dim i日付ON As Boolean = False
                    ' In monthly mode, at least one calendar day from 1 to 31 must be on.
                    For idx As Integer = 1 To 31
                        If カレンダ_日付List(idx) = True Then
                            i日付ON = True
                        End If
                    Next
                    If i日付ON = False Then
                        .lblMsg.Text = "日付を指定してください"
                        Exit Sub
                    End If
                End If

                ' A valid start time is always required; the end time may be invalid only for 乗降.
                ' For example, 乗降 with a start of 10:00 and an empty end passes, while 身体 with the
                ' same times stops and asks for an end time.
                If Not IsDate(i開始時間Str) OrElse _
                    Not (mData.スケジュールデータ.Is通院乗降 Or IsDate(i終了時間Str)) Then
                    If IsDate(i開始時間Str) = False Then
                        Me.クライアントForm.lblMsg.Text = "開始時間を指定してください"
                    Else
                        .lblMsg.Text = "終了時間を指定してください"
                    End If
                    .cmbサービスコード.Items.Clear()
                    Exit Sub
                End If
                If Me.クライアントForm.radioサービス区分_乗降.Checked = False AndAlso _
                    Me.クライアントForm.radioサービス区分_身体.Checked = False Then
                    Me.クライアントForm.lblMsg.Text = "サービス区分を選択してください"
                    Me.クライアントForm.cmbサービスコード.Items.Clear()
                    Exit Sub
                End If

                ' For 乗降 the duration stays 0; otherwise it is the difference in minutes between
                ' the two times.
                If mData.スケジュールデータ.Is通院乗降 = False Then
                    サービス時間 = DateDiff(DateInterval.Minute, CDate(i開始時間Str), CDate(i終了時間Str))
                End If
                Me.クライアントForm.lblMsg.Text = ""

                With CType(mData.スケジュールデータ, c月間スケジュール11_訪問介護)
                    Dim strサービス名称_array() As String = {}
                    Dim strサービスコード_array() As String = {}
                    Dim default_index As Integer = -1
                    Dim esMsg As String = ""
                    .ErrMsg = ""
                    ' The flags passed to the code list come from the record fields that
                    ' InvokeScreen2Data has just written, and each is true when its code is 2.
                    Dim Is2人訪問 As Boolean = ("2" = Mid(.有無_2人訪問, 1, 1))
                    Dim Is同一建物居住減算 As Boolean = (2 = fc.ToInt(.有無_サービス提供責任者減算, False))
                    Dim i_身体_訪問看護体制強化加算 As Boolean = 加算_同一建物居住減算
                    Dim dateHidukeFrom, dateHidukeUpto As Date '110622
                    ' The sample date-times are built on the first day of the calendar's default
                    ' month.
                    Dim d年月 As Date = DateSerial(fc.d日付関係.西暦Y_Int(Me.クライアントForm.dateカレンダー._Myデフォルト年月), fc.d日付関係.西暦M_Int(Me.クライアントForm.dateカレンダー._Myデフォルト年月), 1)
                    dateHidukeFrom = d年月
                    ' When the start text sorts after the end text, the end moves to the 2nd of
                    ' the month. This keeps a span that crosses midnight, such as 23:00 to 01:00,
                    ' positive.
                    dateHidukeUpto = d年月 : If (i開始時間Str > i終了時間Str) Then dateHidukeUpto = DateSerial(fc.d日付関係.西暦Y_Int(d年月), fc.d日付関係.西暦M_Int(d年月), 2)
                    dateHidukeFrom = CDate(fc.d日付関係.西暦YMD(dateHidukeFrom) & " " & i開始時間Str)
                    dateHidukeUpto = CDate(fc.d日付関係.西暦YMD(dateHidukeUpto) & " " & i終了時間Str)
                    ' Passes the record's own code when it has one, otherwise the last row chosen
                    ' in this dialog. The empty arrays, default_index and esMsg are read
                    ' afterwards as the results of the call.
                    Ver4対応_サービスコード.Get_11_ServiceCodeList(.サービス区分, _
                                                            IIf(("" <> .サービスコード), .サービスコード, Me.m直前のサービスコード), Is2人訪問, _
                                                           .特定事業所加算, Is同一建物居住減算, i_身体_訪問看護体制強化加算, _
                                                           Me.m日中の身体介護20分未満体制_デフォルト値, _
                                                            (2 = fc.ToInt(.有無_緊急時訪問加算, False)), _
                                                           dateHidukeFrom, dateHidukeUpto, _
                                                            strサービス名称_array, strサービスコード_array, default_index, esMsg)
                    ' Keeps the service's own default, because default_index may be changed below.
                    Dim default_index2 As Integer = default_index
                    '-----これまでのサービスを選択する--------
                    Me.タイトル_サービスコードと名称 = ""
                    With Me.クライアントForm.cmbサービスコード
                        Dim i同名サービス名称Index As Integer = -1
                        Dim i As Integer
                        ' First attempt: use the service's default when there is one, otherwise
                        ' the first name exactly equal to the saved row text.
                        If 0 <= default_index2 Then
                            i同名サービス名称Index = default_index2
                        Else
                            For i = 0 To strサービス名称_array.Length - 1
                                If Me.mコンボ行選択用_サービス名称 = strサービス名称_array(i) Then
                                    i同名サービス名称Index = i
                                    Exit For
                                End If
                            Next
                        End If
                        .Visible = False ' ちらつき防止(1)
                        .BeginUpdate()
                        With .Items
                            .Clear()
                            For i = 0 To strサービスコード_array.Length - 1
                                ' Entries with an empty code get no combo row.
                                If strサービスコード_array(i) = "" Then Continue For
                                Dim cd As New cComboData("11" & strサービスコード_array(i) & " " & strサービス名称_array(i), strサービスコード_array(i))
                                .Add(cd)
                                Dim str As String = strサービス名称_array(i)
                                ' The name is cut at the first ・, so only its base part is
                                ' compared with the saved row name.
                                If InStr(str, "・") > 0 Then
                                    str = Mid(str, 1, InStr(str, "・") - 1)
                                End If
                                ' On an exact match, the index is kept, the remaining entries are
                                ' added, and the loop ends, so no later fuzzy match can replace
                                ' it.
                                If Me.mコンボ行選択用_サービス名称 = str Then
                                    i同名サービス名称Index = i
                                    For j As Integer = i + 1 To strサービスコード_array.Length - 1
                                        Dim cd2 As New cComboData("11" & strサービスコード_array(j) & " " & strサービス名称_array(j), strサービスコード_array(j))
                                        .Add(cd2)
                                    Next
                                    Exit For
                                Else
                                    'サービスコードは異なるが、同じ意味の項目は比較対象とする
                                    Dim sActive As String = f_trimRight漢字空白(fc.s文字関係.Mid_指定文字直前まで(Replace(Replace(str, "介護", ""), "援助", ""), "("))
                                    ' Fuzzy match against the previous name: 介護 and 援助 are
                                    ' removed, the text is cut before the first "(", and trailing
                                    ' full-width spaces are trimmed. The first entry whose result
                                    ' equals the previous name's result wins.
                                    Dim sBase As String = f_trimRight漢字空白(fc.s文字関係.Mid_指定文字直前まで(Replace(Replace(Me.m直前のサービス名称, "介護", ""), "援助", ""), "("))
                                    If (i同名サービス名称Index = -1) AndAlso (sActive = sBase) Then
                                        i同名サービス名称Index = i
                                    Else
                                        ' 身体と体を　をカットした文字で判断
                                        sActive = f_trimRight漢字空白(fc.s文字関係.Mid_指定文字直前まで(Replace(Replace(sActive, "体", ""), "活", ""), "("))
                                        sBase = f_trimRight漢字空白(fc.s文字関係.Mid_指定文字直前まで(Replace(Replace(sBase, "体", ""), "活", ""), "("))
                                        ' Looser second attempt that also drops 体 and 活, so names
                                        ' differing only in those characters still match. It sets
                                        ' the index only when no earlier entry has matched.
                                        If (i同名サービス名称Index = -1) AndAlso (sActive = sBase) Then
                                            i同名サービス名称Index = i
                                        End If
                                    End If
                                End If
                            Next
                        End With
                        ' Final choice: a single row is selected when the service gave no default.
                        ' Otherwise the service default is used, or failing that the matched
                        ' index. When there is neither, the combo stays unselected.
                        If .Items.Count = 1 AndAlso default_index < 0 Then
                            default_index = 0
                        Else
                            If 0 <= default_index2 Then
                                default_index = default_index2
                            Else
                                If 0 <= i同名サービス名称Index Then
                                    default_index = i同名サービス名称Index
                                End If
                            End If
                        End If
                        If default_index >= 0 Then
                            ' Setting SelectedIndex raises SelectedIndexChanged. ComboBox_Changed
                            ' ignores it while the guard is raised, but the selection handler
                            ' still records the row.
                            .SelectedIndex = default_index
                        End If
                        .EndUpdate()
                        .Visible = True ' ちらつき防止(1)
                    End With
                    If default_index < 0 Then
                        esMsg = "サービス項目を選択してください"
                    End If
                    ' Any message from the service, or the selection prompt, is stored both in the
                    ' record and on the label.
                    If esMsg <> "" Then .ErrMsg = esMsg : Me.クライアントForm.lblMsg.Text = esMsg
                End With
            End With
        End Sub
        Private Function f_trimRight漢字空白(ByVal s As String) As String
            f_trimRight漢字空白 = s
            For n As Integer = Len(s) To 1 Step -1
                If Mid(f_trimRight漢字空白, n, 1) <> "　" Then
                    f_trimRight漢字空白 = Mid(f_trimRight漢字空白, 1, n) : Exit Function
                End If
            Next
        End Function
        ''' <summary>
        ''' Reads the office from the cache manager by key and stores the six defaults used by the
        ''' comparisons and warnings. The 20-minute body-care setting is also passed on to the code
        ''' list.
        ''' </summary>
        Private Sub s_set事業所情報デフォルト値(ByVal iFK_事業所 As String)
            With mCashManager.Get_サービス事業所情報_PK_Key(iFK_事業所)
                m事業所加算_デフォルト値 = .詳細_訪問介護_事業所加算
                m介護内容区分_身体介護_デフォルト値 = .詳細_H15_訪問介護_身体介護
                m介護内容区分_生活援助_デフォルト値 = .詳細_H15_訪問介護_生活援助
                m介護内容区分_通院等乗降介助_デフォルト値 = .詳細_H15_訪問介護_通院等乗降介助
                mサービス提供責任者２級減算_デフォルト値 = .詳細_訪問介護_サービス提供責任者体制
                m日中の身体介護20分未満体制_デフォルト値 = .詳細_訪問介護_日中の身体介護20分未満体制
            End With
        End Sub

        ''' <summary>
        ''' Runs after an office is chosen. It reloads the defaults and re-enables the addition
        ''' controls. For the company's own office of this service kind, the addition default comes
        ''' from the billing-month setting. Unless the guard is raised, it then sets the controls
        ''' from the defaults and loads the monthly addition default.
        ''' </summary>
        Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
            Me.s_set事業所情報デフォルト値(jjV2.PK_サービス事業者)

            Dim sd As c月間スケジュール11_訪問介護
            With Me.クライアントForm
                Dim checked2 As Boolean
                .radio事業所加算_なし.Enabled = True
                .radio事業所加算_Ⅰ.Enabled = True
                .radio事業所加算_Ⅱ.Enabled = True
                .radio事業所加算_Ⅲ.Enabled = True
                .CheckBox2.Enabled = True
                sd = CType(mData.スケジュールデータ, c月間スケジュール11_訪問介護)
                If "" <> (mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(sd.サービス種類, False))) Then
                    If jjV2.PK_サービス事業者 = (mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(sd.サービス種類, False))) Then
                        ' The billing month is the record's start. In weekly mode, or when the
                        ' start or end is null, the first day of the user's billing month is used
                        ' instead.
                        Dim d追加請求_請求年月 As Date = sd.サービス開始_日時
                        If データ_週間or月間 = en.吹き出し_週間or月間.週間 OrElse mAdo.isNullDate(sd.サービス開始_日時) _
                                OrElse mAdo.isNullDate(sd.サービス終了_日時) Then
                            d追加請求_請求年月 = mData.請求_利用者情報.請求年月_月初
                        End If
                        Dim st As String = mCashManager.GetJissekiJisyo_Inf_11_特定事業所加算(d追加請求_請求年月)
                        ' The month setting replaces the default only when it parses as 1 or more.
                        If 1 <= fc.ToInt(st, False) Then
                            m事業所加算_デフォルト値 = st
                        End If
                        checked2 = True
                        ' checked2 ends True only when the debug setting is on, so the addition
                        ' controls are disabled in that case alone.
                        If Not PropIni.IsDebug_吹き出しで自社の事業所体制を無効にする Then checked2 = False
                        .radio事業所加算_なし.Enabled = Not checked2
                        .radio事業所加算_Ⅰ.Enabled = Not checked2
                        .radio事業所加算_Ⅱ.Enabled = Not checked2
                        .radio事業所加算_Ⅲ.Enabled = Not checked2
                        .CheckBox2.Enabled = Not checked2
                    End If
                End If
                ' During initial display the record's own values are kept, and the office defaults
                ' are not pushed into the controls.
                If mIsScreen2Dataの処理中 Then Exit Sub
                If Mid(m事業所加算_デフォルト値, 1, 1) = "1" Then .radio事業所加算_なし.Checked = True
                If Mid(m事業所加算_デフォルト値, 1, 1) = "2" Then
                    .radio事業所加算_Ⅰ.Checked = True
                End If
                If Mid(m事業所加算_デフォルト値, 1, 1) = "3" Then
                    .radio事業所加算_Ⅱ.Checked = True
                End If
                If Mid(m事業所加算_デフォルト値, 1, 1) = "4" Then
                    .radio事業所加算_Ⅲ.Checked = True
                End If
                ' 乗降 is chosen when it is the only category the office offers, and 身体 is chosen
                ' when 乗降 is not offered. When 乗降 and another category are both offered, the
                ' current choice is left as it is.
                If Mid(m介護内容区分_通院等乗降介助_デフォルト値, 1, 1) = "1" AndAlso _
                            Mid(m介護内容区分_身体介護_デフォルト値, 1, 1) <> "1" AndAlso _
                            Mid(m介護内容区分_生活援助_デフォルト値, 1, 1) <> "1" Then
                    .radioサービス区分_乗降.Checked = True
                ElseIf Mid(m介護内容区分_通院等乗降介助_デフォルト値, 1, 1) <> "1" Then
                    .radioサービス区分_身体.Checked = True
                End If

                .chk初回加算.Checked = Me.check初回加算_事業所変更時(.chk初回加算.Checked, m初回加算事業所リスト, sd.FK_事業所)
                .CheckBox2.Checked = (2 = fc.ToInt(mサービス提供責任者２級減算_デフォルト値, False))
                If "" <> sd.FK_事業所 Then
                    ' The monthly addition default is loaded only when CheckBox1 is not already
                    ' ticked, so a manual tick is kept.
                    If Not Me.クライアントForm.CheckBox1.Checked Then Me.s_set生活機能向上加算_デフォルト値()
                End If
            End With
        End Sub

        ''' <summary>
        ''' Button1 follows the force-setting box, so the minutes can be edited only while the box
        ''' is ticked.
        ''' </summary>
        Private Sub クライアントForm_chk実サービス時間数の強制設定Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            With Me.クライアントForm
                .Button1.Enabled = .chk実サービス時間数の強制設定.Checked
            End With
        End Sub

        ''' <summary>
        ''' Shared by the category radios, the addition radios and CheckBox2. For a radio button,
        ''' only the newly checked one goes on, so the unchecked partner is not handled twice;
        ''' CheckBox2 goes on in both directions. It clears the end time when switching from 乗降 to
        ''' 身体, warns about differences from the office defaults, and then updates the record and
        ''' the office list.
        ''' </summary>
        Private Sub クライアントForm_RadioButton_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If TypeOf sender Is RadioButton Then
                If CType(sender, RadioButton).Checked = False Then
                    Exit Sub
                End If
            End If
            With Me.クライアントForm
                ' 乗降 has no end time and no two-person option, so those controls are hidden.
                .lblFrom.Visible = Not .radioサービス区分_乗降.Checked
                .lblDuration.Visible = Not .radioサービス区分_乗降.Checked
                .time終了時間.Visible = Not .radioサービス区分_乗降.Checked
                .chk2人訪問.Visible = Not .radioサービス区分_乗降.Checked
            End With
            ' The visibility update above also runs during setup; everything after this point is
            ' skipped then.
            If mIsScreen2Dataの処理中 Then Exit Sub

            ' The record still says 乗降 from the last InvokeScreen2Data while 身体 is now checked, so
            ' the end time that was copied from the start is cleared.
            If mData.スケジュールデータ.Is通院乗降 AndAlso Me.クライアントForm.radioサービス区分_身体.Checked Then
                Me.クライアントForm.time終了時間.Text = ""
            End If
            With Me.クライアントForm
                ' AndAlso binds tighter than OrElse, so each pair of lines means: this radio was
                ' the sender, it is checked, and the office default's first character differs from
                ' its number.
                If sender.Equals(.radio事業所加算_なし) AndAlso .radio事業所加算_なし.Checked AndAlso _
                    Mid(m事業所加算_デフォルト値, 1, 1) <> "1" OrElse _
                    sender.Equals(.radio事業所加算_Ⅰ) AndAlso .radio事業所加算_Ⅰ.Checked AndAlso _
                    Mid(m事業所加算_デフォルト値, 1, 1) <> "2" OrElse _
                    sender.Equals(.radio事業所加算_Ⅱ) AndAlso .radio事業所加算_Ⅱ.Checked AndAlso _
                    Mid(m事業所加算_デフォルト値, 1, 1) <> "3" OrElse _
                    sender.Equals(.radio事業所加算_Ⅲ) AndAlso .radio事業所加算_Ⅲ.Checked AndAlso _
                    Mid(m事業所加算_デフォルト値, 1, 1) <> "4" Then
                    '事業所情報の「特定事業所加算」と異なる値を設定しました。
                    If "" <> mData.スケジュールデータ.FK_事業所 Then
                        ShowMsg("事業所情報の「特定事業所加算" & "(" & m事業所加算_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                    End If
                End If

                ' Warns when 身体 is chosen but the office offers neither 身体介護 nor 生活援助. Every
                ' warning here is shown only when the record has an office.
                If sender.Equals(.radioサービス区分_身体) AndAlso .radioサービス区分_身体.Checked AndAlso _
                    Mid(m介護内容区分_身体介護_デフォルト値, 1, 1) <> "1" AndAlso Mid(m介護内容区分_生活援助_デフォルト値, 1, 1) <> "1" Then
                    If "" <> mData.スケジュールデータ.FK_事業所 Then
                        ShowMsg("事業所情報の「施設区分」で、身体・生活の指定がありません", MsgBoxStyle.OkOnly)
                    End If
                End If
                If sender.Equals(.radioサービス区分_乗降) AndAlso .radioサービス区分_乗降.Checked AndAlso _
                    Mid(m介護内容区分_通院等乗降介助_デフォルト値, 1, 1) <> "1" Then
                    If "" <> mData.スケジュールデータ.FK_事業所 Then
                        ShowMsg("事業所情報の「施設区分」で、通院乗降の指定がありません", MsgBoxStyle.OkOnly)
                    End If
                End If

                ' Warns when the provider reduction is unticked although the office default is 2.
                If sender.Equals(.CheckBox2) AndAlso .CheckBox2.Checked = False AndAlso _
                        (2 = fc.ToInt(mサービス提供責任者２級減算_デフォルト値, False)) Then
                    If "" <> mData.スケジュールデータ.FK_事業所 Then
                        ShowMsg("事業所情報の「サービス提供責任者体制" & "(2.減算あり)" & "」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                    End If
                End If
            End With
            InvokeScreen2Data()

            m事業所リスト.RefreshJigyosyoList()
        End Sub

        ''' <summary>
        ''' A checkbox change updates the record only outside setup.
        ''' </summary>
        Private Sub クライアントForm_CheckBox_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
            If mIsScreen2Dataの処理中 = True Then Exit Sub
            InvokeScreen2Data()
        End Sub

        ''' <summary>
        ''' Opens the actual-minutes dialog through shared fields of d実時間数. The scheduled minutes
        ''' are read from the duration label after its first character. The dialog starts at the
        ''' lower of the stored and scheduled minutes, and its maximum is the scheduled minutes
        ''' rounded up to a multiple of 30; for example, 50 minutes gives a maximum of 60.
        ''' </summary>
        Private Sub クライアントForm_btn時間数Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If mIsScreen2Dataの処理中 Then Exit Sub
            If Me.クライアントForm.radioサービス区分_乗降.Checked Then
                MsgBox("通院乗降介助では、時間の指定はできません")
                Exit Sub
            End If
            Dim i時間数設定 As d実時間数

            Dim iInputTime As Integer = 0
            If "" <> Me.画面_lbl時間間隔.Text Then
                iInputTime = fc.ToInt(Mid(Me.画面_lbl時間間隔.Text, 2), False)
            End If
            If 0 = iInputTime Then
                MsgBox("開始時間・終了時間を設定してください")
                Exit Sub
            End If
            With CType(mData.スケジュールデータ, c月間スケジュール11_訪問介護)
                d実時間数.入力時間数 = Math.Min(.訪問介護_実サービス時間数, iInputTime)
                d実時間数.最小時間 = 0
                d実時間数.最大時間 = Fix((iInputTime + 29) / 30) * 30
                i時間数設定 = New d実時間数()
                If (i時間数設定.ShowDialog(Me.クライアントForm) = System.Windows.Forms.DialogResult.OK) Then
                    If d実時間数.入力時間数 = 0 Then
                        Me.クライアントForm.lbl実サービス時間数.Text = "---"
                    Else
                        Me.クライアントForm.lbl実サービス時間数.Text = d実時間数.入力時間数
                    End If
                    ' When the new minutes fall in a different 30-minute block from the record's
                    ' current value, the selection is cleared under the guard, so
                    ' InvokeScreen2Data rebuilds and reselects the row. For example, 25 to 40
                    ' moves from block 0 to block 1 and clears it, while 35 to 50 stays in block
                    ' 1.
                    If CInt(Fix(d実時間数.入力時間数 / 30)) <> CInt(Fix(.訪問介護_実サービス時間数 / 30)) Then
                        mIsScreen2Dataの処理中 = True
                        Me.クライアントForm.cmbサービスコード.SelectedIndex = -1
                        mIsScreen2Dataの処理中 = False
                    End If
                End If
                ' Runs whether the dialog was accepted or cancelled, so the record is refreshed
                ' from the form either way.
                InvokeScreen2Data()
            End With
        End Sub

        ''' <summary>
        ''' Stores the selected row's code in the record, then replaces the record with the one the
        ''' base class rebuilds, which also recalculates the units. When the emergency addition is
        ''' ticked and the new service name has no 身, a message is shown.
        ''' </summary>
        Private Sub クライアントForm_ComboBox_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If mIsScreen2Dataの処理中 Then Exit Sub
            mData.スケジュールデータ.サービスコード = CType(Me.クライアントForm.cmbサービスコード.SelectedItem, cComboData).内部キー
            mData.スケジュールデータ = Me.クライアントForm_スケジュール再作成と単位数計算()
            Dim serviceName As String = mData.スケジュールデータ.サービス名称
            If Me.クライアントForm.chk緊急時訪問加算.Checked AndAlso "" <> serviceName Then
                If 0 = InStr(serviceName, "身") Then
                    MsgBox("身体介護のサービスのときに、緊急時訪問加算を算定可能です。")
                End If
            End If
        End Sub

        ''' <summary>
        ''' Two handlers share the combo's SelectedIndexChanged and run in the order attached:
        ''' ComboBox_Changed updates the record and units, then クライアントForm_cmbサービスコード_選択 remembers
        ''' the row. CheckBox2 uses the radio handler so that its office-default warning applies.
        ''' </summary>
        Private Sub AddHandler_Sub()
            AddHandler Me.クライアントForm.radioサービス区分_身体.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
            AddHandler Me.クライアントForm.radioサービス区分_乗降.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
            AddHandler Me.クライアントForm.chk2人訪問.CheckedChanged, AddressOf クライアントForm_CheckBox_Changed
            AddHandler Me.クライアントForm.cmbサービスコード.SelectedIndexChanged, AddressOf クライアントForm_ComboBox_Changed
            AddHandler Me.クライアントForm.radio事業所加算_なし.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
            AddHandler Me.クライアントForm.radio事業所加算_Ⅰ.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
            AddHandler Me.クライアントForm.radio事業所加算_Ⅱ.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
            AddHandler Me.クライアントForm.radio事業所加算_Ⅲ.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
            AddHandler Me.クライアントForm.chk緊急時訪問加算.CheckedChanged, AddressOf クライアントForm_CheckBox_Changed
            AddHandler Me.クライアントForm.chk初回加算.CheckedChanged, AddressOf クライアントForm_CheckBox_Changed
            AddHandler Me.クライアントForm.cmbサービスコード.SelectedIndexChanged, AddressOf クライアントForm_cmbサービスコード_選択
            AddHandler Me.クライアントForm.cmbサービスコード.MouseMove, AddressOf クライアントForm_cmbサービスコードMouseMove
            AddHandler Me.クライアントForm.cmbサービスコード.MouseLeave, AddressOf クライアントForm_cmbサービスコードMouseLeave

            AddHandler Me.クライアントForm.Button1.Click, AddressOf クライアントForm_btn時間数Click
            AddHandler Me.クライアントForm.chk実サービス時間数の強制設定.CheckedChanged, AddressOf クライアントForm_chk実サービス時間数の強制設定Click

            AddHandler Me.クライアントForm.CheckBox1.CheckedChanged, AddressOf クライアントForm_CheckBox_Changed
            AddHandler Me.クライアントForm.CheckBox2.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        End Sub
        ''' <summary>
        ''' Sets CheckBox1 from the stored weekly or monthly schedule lists for this office,
        ''' depending on the dialog mode.
        ''' </summary>
        Private Sub s_set生活機能向上加算_デフォルト値()
            With CType(mData.スケジュールデータ, c月間スケジュール11_訪問介護)
                If Me.データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                    mData.s_Set月単位加算のデフォルト値_週間スケジュールリストから(.FK_事業所, c吹き出し_データ_共通.en加算_定義名.種類11_生活機能向上加算, Me.クライアントForm.CheckBox1, Nothing)
                Else
                    mData.s_Set月単位加算のデフォルト値_月間スケジュールリストから(.FK_事業所, c吹き出し_データ_共通.en加算_定義名.種類11_生活機能向上加算, Me.クライアントForm.CheckBox1, Nothing)
                End If
            End With
        End Sub
        ''' <summary>
        ''' For a time change, the base class reacts first; the record is then updated outside
        ''' setup.
        ''' </summary>
        Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
            MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
            If mIsScreen2Dataの処理中 = True Then Exit Sub
            InvokeScreen2Data()
        End Sub
        ''' <summary>
        ''' For a calendar click, the base class updates the day list first; the record is then
        ''' updated outside setup.
        ''' </summary>
        Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As System.DateTime, ByVal dayList() As Boolean)
            MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
            If mIsScreen2Dataの処理中 = True Then Exit Sub
            InvokeScreen2Data()
        End Sub
        ''' <summary>
        ''' Focuses the combo and shows the previous-code tooltip for 5 seconds. The pointer
        ''' position is shifted 5 right and 10 down, then converted to form coordinates using the
        ''' combo's position.
        ''' </summary>
        Private Sub クライアントForm_cmbサービスコードMouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
            If mToolTipXY.X <> e.X OrElse mToolTipXY.Y <> e.Y Then
                Me.クライアントForm.cmbサービスコード.Focus()
                mToolTipXY.X = e.X
                mToolTipXY.Y = e.Y
                If "" = mToolTipText_cmbサービスコード Then Exit Sub
                Dim iX As Integer, iY As Integer
                iX = 5 + e.X + Me.クライアントForm.cmbサービスコード.Left
                iY = 10 + e.Y + Me.クライアントForm.cmbサービスコード.Top
                Me.クライアントForm.ToolTip1.Show(mToolTipText_cmbサービスコード, Me.クライアントForm, iX, iY, 5000)
            End If
        End Sub
        Private Sub クライアントForm_cmbサービスコードMouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Me.クライアントForm.ToolTip1.Hide(Me.クライアントForm)
        End Sub
        ''' <summary>
        ''' Remembers the selected row. m直前のサービスコード gets the code, mコンボ行選択用_サービス名称 gets the text
        ''' after the first space, and m直前のサービス名称 gets that text cut before ・. For example, "111234
        ''' 身体1・夜" gives "身体1・夜" and "身体1". Without a space, m直前のサービス名称 is the whole text and the
        ''' row name is left unchanged.
        ''' </summary>
        Public Sub クライアントForm_cmbサービスコード_選択(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If DirectCast(sender, ComboBox).SelectedItem Is Nothing Then Exit Sub
            Me.m直前のサービス名称 = CType(DirectCast(sender, ComboBox).SelectedItem, cComboData).表示テキスト情報(0).表示テキスト
            Me.m直前のサービスコード = CType(DirectCast(sender, ComboBox).SelectedItem, cComboData).内部キー
            If InStr(Me.m直前のサービス名称, " ") > 0 Then
                Me.m直前のサービス名称 = Mid(Me.m直前のサービス名称, InStr(Me.m直前のサービス名称, " ") + 1)
                Me.mコンボ行選択用_サービス名称 = m直前のサービス名称
                If InStr(Me.m直前のサービス名称, "・") > 0 Then
                    Me.m直前のサービス名称 = Mid(Me.m直前のサービス名称, 1, InStr(Me.m直前のサービス名称, "・") - 1)
                End If
            End If
        End Sub
End Class
