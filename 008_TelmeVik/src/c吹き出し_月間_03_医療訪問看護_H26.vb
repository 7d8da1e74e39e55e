''' <summary>
''' Extends the medical home-nursing balloon with a functional-enhancement (機能強化型) radio group and
''' two psychiatric add-on checkboxes on the H26 form. extract初期表示処理 copies the add-on flags from
''' the schedule and the 機能強化型 code from m月単位情報 onto the form, and extractInvokeScreen2Data copies
''' them back, so the two must stay symmetric. The facility's code is stored during initial display
''' and read when a radio button changes, so initial display must run first.
''' </summary>
Public Class c吹き出し_月間_03_医療訪問看護_H26
    Inherits c吹き出し_月間_03_医療訪問看護
    ''' <summary>
    ''' Facility's 機能強化型 code captured in extract初期表示処理; empty until then, and treated as "1.なし" by
    ''' the change check.
    ''' </summary>
    Private selected事業所情報_機能強化型_区分 As String

    ''' <summary>
    ''' Typed view of the base クライアントForm; the cast holds because createFormInstance below always
    ''' builds an f吹き出し_03_医療訪問看護_H26.
    ''' </summary>
    Private ReadOnly Property クライアントFormH26() As f吹き出し_03_医療訪問看護_H26
        Get
            Return Me.クライアントForm
        End Get
    End Property

    Protected Overrides Function createFormInstance() As f吹き出し_03_医療訪問看護
        Return New f吹き出し_03_医療訪問看護_H26
    End Function

#Region "初期化"
    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール13_訪問看護, ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean, ByVal i中山間地域事業所リスト As List(Of String), _
            ByVal i中山間地域利用者リスト As List(Of String), _
            ByVal i初回加算事業所リスト As List(Of String), _
            ByVal iスケジュール内全事業所リスト As List(Of String), _
            Optional ByVal i医療_請求_利用者情報 As c医療_請求_利用者情報 = Nothing, _
            Optional ByVal i月間スケジュール_リスト As List(Of c月間DB_データ) = Nothing, _
            Optional ByVal i週間スケジュール_リスト As List(Of c週間DB_データ) = Nothing)

        MyBase.new(iスケジュールデータ, riyosyaInf, i提供票_日付リスト, i中山間地域事業所リスト, i中山間地域利用者リスト, i初回加算事業所リスト, iスケジュール内全事業所リスト, i医療_請求_利用者情報, i月間スケジュール_リスト, i週間スケジュール_リスト)

    End Sub

    ''' <summary>
    ''' Adds the 機能強化型 group box to the list the base builds, so it is treated as one of the medical
    ''' controls.
    ''' </summary>
    Protected Overrides Function f_GetBase医療ControlList() As System.Collections.ArrayList
        Dim ilist As ArrayList = MyBase.f_GetBase医療ControlList
        ilist.Add(クライアントFormH26.gb機能強化型)
        Return ilist
    End Function

    ''' <summary>
    ''' Base handlers are registered first; each new control routes CheckedChanged to the same
    ''' medical value-changed handler, so a radio switch raises it for both the button losing and
    ''' the button gaining the check.
    ''' </summary>
    Protected Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        With クライアントFormH26
            AddHandler .chk精神科複数回訪問加算.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed_医療
            AddHandler .chk精神科重症患者早期集中支援管理連携加算.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed_医療

            AddHandler .rb機能強化型_なし.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed_医療
            AddHandler .rb機能強化型_1.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed_医療
            AddHandler .rb機能強化型_2.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed_医療
        End With
    End Sub
#End Region

#Region "吹き出し上の表示項目"
    ''' <summary>
    ''' Runs the base enabling first, then overrides only the multiple-visit add-on: InStr returns 0
    ''' when the selected item's text lacks "精神", which forces the box off; with no selection (index
    ''' -1) or a psychiatric category it follows iIsOn.
    ''' </summary>
    Protected Overrides Sub クライアントForm_SetEnable基本療養費加算_医療(ByVal iIsOn As Boolean)
        MyBase.クライアントForm_SetEnable基本療養費加算_医療(iIsOn)
        With クライアントFormH26
            '==========================================================
            'H20.3.31までの事業所が選択された場合は精神科複数回訪問加算は設定できない 2011.3.15 add
            If .cmb医療_療養費区分.SelectedIndex <> -1 AndAlso _
                            0 = InStr(.cmb医療_療養費区分.SelectedItem.ToString, "精神") Then
                '精神以外の療養費区分が選択されている
                .chk精神科複数回訪問加算.Checked = False
                .chk精神科複数回訪問加算.Enabled = False
            Else
                .chk精神科複数回訪問加算.Enabled = iIsOn
            End If
        End With
    End Sub
#End Region


#Region "初期処理"

    Protected Overrides Sub クライアントForm_Set療養費区分()
        MyBase.クライアントForm_Set療養費区分()
        With クライアントForm.cmb医療_療養費区分
            '医療_療養費区分　'2012.4.1 新設の為追加 2012.4.5
            .Items.Insert(3, New cComboData("基本療養費(Ⅱ)・同一日に３人以上", c医療_月間DB_データ.en療養費区分.療養費Ⅱ３人以上.ToString))
            ' The index 8 insert happens after the index 3 insert has shifted later items down by
            ' one, so 8 counts the new 療養費Ⅱ３人以上 entry.
            .Items.Insert(8, New cComboData("精神基本療養費(Ⅲ)・同一日に３人以上", c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ３人以上.ToString))
        End With
    End Sub
#End Region


    ''' <summary>
    ''' A record is treated as new only when both the schedule's 更新キー and the stored 区分 are empty;
    ''' only then is the facility's code copied in, so saved values are not overwritten here.
    ''' </summary>
    Protected Overrides Sub extract初期表示処理(ByVal arg事業所情報 As cCashJigyosyo)
        '事業所情報
        selected事業所情報_機能強化型_区分 = arg事業所情報.詳細_訪問看護_医療_機能強化型_区分

        'ｽｹｼﾞｭｰﾙデータの表示
        With DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール
            クライアントFormH26.chk精神科複数回訪問加算.Checked = .精神科複数回訪問加算
            クライアントFormH26.chk精神科重症患者早期集中支援管理連携加算.Checked = .精神科重症患者早期集中支援管理連携加算
        End With


        'Ⅱ.月単位情報入力
        If String.IsNullOrEmpty(DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール.更新キー) And
            String.IsNullOrEmpty(m月単位情報.機能強化型訪問看護管理療養費_区分) Then

            '新規入力時
            '事業所情報の事業所の機能強化型を初期表示する
            '参照時(入力済み)は、請求データとして保存されている値を表示する
            m月単位情報.機能強化型訪問看護管理療養費_区分 = selected事業所情報_機能強化型_区分
        End If

        '機能強化型のｸﾞﾙｰﾌﾟに選択されている求人がない場合(事業所未確定の場合、未入力状態の場合など)
        '機能強化型を「なし」に設定する 2014.2.14 add
        With クライアントFormH26
            ' Empty and "1.なし" both select なし; any other unrecognised string leaves all three
            ' buttons as they were.
            If String.IsNullOrEmpty(m月単位情報.機能強化型訪問看護管理療養費_区分) OrElse
                m月単位情報.機能強化型訪問看護管理療養費_区分 = "1.なし" Then
                .rb機能強化型_なし.Checked = True
            ElseIf m月単位情報.機能強化型訪問看護管理療養費_区分 = "2.機能強化型1" Then
                .rb機能強化型_1.Checked = True
            ElseIf m月単位情報.機能強化型訪問看護管理療養費_区分 = "3.機能強化型2" Then
                .rb機能強化型_2.Checked = True
            End If
        End With
    End Sub

    Protected Overrides Sub extractInvokeScreen2Data()
        'Action
        With DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール
            .精神科複数回訪問加算 = クライアントFormH26.chk精神科複数回訪問加算.Checked
            .精神科重症患者早期集中支援管理連携加算 = クライアントFormH26.chk精神科重症患者早期集中支援管理連携加算.Checked
        End With

        ' If no button is checked, the stored 区分 keeps its previous value; these strings must
        ' match the ones tested in extract初期表示処理.
        With クライアントFormH26
            If .rb機能強化型_なし.Checked Then
                m月単位情報.機能強化型訪問看護管理療養費_区分 = "1.なし"
            ElseIf .rb機能強化型_1.Checked Then
                m月単位情報.機能強化型訪問看護管理療養費_区分 = "2.機能強化型1"
            ElseIf .rb機能強化型_2.Checked Then
                m月単位情報.機能強化型訪問看護管理療養費_区分 = "3.機能強化型2"
            End If
        End With
    End Sub

    '「療養費区分が変更された」時の処理
    Protected Overrides Sub extractChanged療養費区分ComboBox()
        'Action
        Select Case Me.selected療養費区分
            ' Non-psychiatric categories clear and disable both psychiatric add-ons.
            Case c医療_月間DB_データ.en療養費区分.療養費Ⅰ, c医療_月間DB_データ.en療養費区分.療養費Ⅱ, c医療_月間DB_データ.en療養費区分.療養費Ⅲ
                Me.クライアントFormH26.chk精神科複数回訪問加算.Checked = False
                Me.クライアントFormH26.chk精神科複数回訪問加算.Enabled = False
                Me.クライアントFormH26.chk精神科重症患者早期集中支援管理連携加算.Checked = False
                Me.クライアントFormH26.chk精神科重症患者早期集中支援管理連携加算.Enabled = False
            Case c医療_月間DB_データ.en療養費区分.精神療養費Ⅰ, c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ, c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ, c医療_月間DB_データ.en療養費区分.精神療養費Ⅳ
                Me.クライアントFormH26.chk精神科複数回訪問加算.Enabled = True
                Me.クライアントFormH26.chk精神科重症患者早期集中支援管理連携加算.Enabled = True

            Case Else
                Me.クライアントFormH26.chk精神科複数回訪問加算.Enabled = False
                Me.クライアントFormH26.chk精神科複数回訪問加算.Checked = False
                Me.クライアントFormH26.chk精神科重症患者早期集中支援管理連携加算.Enabled = False
                Me.クライアントFormH26.chk精神科重症患者早期集中支援管理連携加算.Checked = False
        End Select

        ' Uses the actual category, not selected療養費区分, and only for 療養費Ⅱ３人以上 narrows the
        ' qualification combo to 正看等と准看のみ.
        If Me.selected実際の療養費区分 = c医療_月間DB_データ.en療養費区分.療養費Ⅱ３人以上 Then
            クライアントForm_Set資格者区分(en資格者コンボ区分.正看等と准看のみ)
        End If
    End Sub

    Protected Overrides Sub extractクライアントForm_Value_Changed_医療(sender As Object, e As System.EventArgs)
        '機能強化型が初期表示と異なる値を設定した場合、メッセージを表示する 2014.4.10 add
        Dim 事業所の機能強化型区分 As String = ""
        ' An empty facility code compares as "1.なし", so choosing なし for such a facility raises no
        ' message; VB string equality also treats Nothing as empty.
        If selected事業所情報_機能強化型_区分 = "" Then
            事業所の機能強化型区分 = "1.なし"
        Else
            事業所の機能強化型区分 = selected事業所情報_機能強化型_区分
        End If

        If sender Is クライアントFormH26.rb機能強化型_なし _
            Or sender Is クライアントFormH26.rb機能強化型_1 _
            Or sender Is クライアントFormH26.rb機能強化型_2 Then
            Dim iRB As RadioButton = DirectCast(sender, RadioButton)
            ' Only the button becoming checked triggers the message, compared through its Tag;
            ' e.g. facility code "2.機能強化型1" and a checked button whose Tag differs shows the
            ' message naming "2.機能強化型1".
            If iRB.Checked And CType(iRB.Tag, String) <> 事業所の機能強化型区分 Then
                MsgBox(String.Format("事業所情報の「機能強化型：{0}」と異なる値を設定しました。", 事業所の機能強化型区分))
            End If
        End If
    End Sub
End Class
