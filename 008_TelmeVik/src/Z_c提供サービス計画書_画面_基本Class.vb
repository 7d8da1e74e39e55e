''' <summary>
''' Base screen for provided-service plan pages whose form, user panel, selector combo and page
''' buttons come from abstract properties. The constructor maps Run.MinorNo to service kind 11, 13
''' or 15. It restores the previous plan selection only when the same service kind was open before,
''' and it builds the find key according to Run.PageNo. The rest lists plans per user and service
''' kind, fills combos by their Tag, shows the print dialog for the service kind, and refreshes the
''' per-kind plan fields in the user list.
''' </summary>
Public MustInherit Class Z_c提供サービス計画書_画面_基本Class
    Inherits Abstract画面_基本_計画書関連
    ''' <summary>
    ''' Stays 0 when Run.MinorNo matches none of the three plan tabs, and that 0 then flows into
    ''' every filter.
    ''' </summary>
    Public mサービス種別 As Integer

    Public MustOverride ReadOnly Property 画面_提供_Form() As Form
    Public MustOverride ReadOnly Property 画面_提供_利用者パネル() As My利用者パネル
    Public MustOverride ReadOnly Property 画面_提供_DataSelectList() As ComboBox
    Public MustOverride ReadOnly Property 画面_提供_Pagebuttons As My提供_計画書PageButton

    Public Overloads Overrides ReadOnly Property 画面_クライアントForm As Form
        Get
            Return 画面_提供_Form
        End Get
    End Property
    Public Overloads Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return 画面_提供_利用者パネル
        End Get
    End Property

    Public Overloads Overrides ReadOnly Property 画面_DataSelectList() As ComboBox
        Get
            Return 画面_提供_DataSelectList
        End Get
    End Property

    Public Overloads Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        ' Hooks the page buttons supplied by the subclass to the change-flag check below.
        AddHandler 画面_提供_Pagebuttons._MyButtonsClicking, AddressOf クライアントForm_計画書PageButtonsCliking

    End Sub

    Public Sub New()
        Select Case Run.MinorNo
            Case en.タブシート_番号.提供サービス計画書_訪問介護
                Me.mサービス種別 = 11
            Case en.タブシート_番号.提供サービス計画書_訪問看護
                Me.mサービス種別 = 13
            Case en.タブシート_番号.提供サービス計画書_通所介護
                Me.mサービス種別 = 15
        End Select

        ' Opening 訪問看護 (13) right after 訪問介護 (11) starts at index 0; reopening 13 restores the
        ' index stored by クライアントForm_DataListSelected. The current kind is then recorded for the
        ' next screen.
        If m提供計画書_直前の計画書 <> mサービス種別 Then
            Me.mSelIndex = 0
        Else
            Me.mSelIndex = m提供計画書SelectedIndex
        End If
        m提供計画書_直前の計画書 = mサービス種別

        Dim strKijyunField As String
        ' Page 0 matches the basic-info row itself by primary key; every other page matches child
        ' rows by foreign key.
        Select Case Run.PageNo
            Case 0
                strKijyunField = "[PK_計画基準] = '{0}'"
            Case Else
                strKijyunField = "[FK_計画基準] = '{0}'"
        End Select
        ' Only pages 0 and 1 add the service-kind condition; other pages filter by plan key alone.
        If Run.PageNo = 0 Or Run.PageNo = 1 Then
            Me.mFindKey = strKijyunField & String.Format("And [サービス区分] = {0}", mサービス種別)
        Else
            Me.mFindKey = strKijyunField
        End If
    End Sub

    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)
        MyBase.bcInitCombo(combo)
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub

        Dim tagstring, strName As String
        tagstring = combo.Tag
        strName = combo.Name
        Dim hennkouSyubetsuArr() As String = Nothing
        With combo
            ' The Tag checks are independent, and each match clears the items, so a Tag matching
            ' several names keeps the last list filled. 介護区分 gets a blank first entry and then the
            ' fixed care levels.
            If InStr(tagstring, "介護区分") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("要支援１", "要支援１"))
                .Items.Add(New cComboData("要支援２", "要支援２"))
                .Items.Add(New cComboData("経過介護", "経過介護"))
                .Items.Add(New cComboData("要介護１", "要介護１"))
                .Items.Add(New cComboData("要介護２", "要介護２"))
                .Items.Add(New cComboData("要介護３", "要介護３"))
                .Items.Add(New cComboData("要介護４", "要介護４"))
                .Items.Add(New cComboData("要介護５", "要介護５"))
            End If

            If InStr(tagstring, "支援事業所_番号") > 0 Then
                .Items.Clear()
                Dim jigyosyo As cCashJigyosyo
                For Each jigyosyo In mCashManager.mJigyosyoJoho_V2
                    ' Lists only cached offices with a key, a non-empty validity flag, and service
                    ' 43 among their handled services; each is shown by its name for that service,
                    ' with the office number as value.
                    If jigyosyo IsNot Nothing AndAlso jigyosyo.PK_サービス事業者 <> "" AndAlso _
                            jigyosyo.GetTantoService(43) AndAlso jigyosyo.有効フラグ <> "" _
                            Then
                        .Items.Add(New cComboData(jigyosyo.GetKobetuMeisyo(43), jigyosyo.事業所番号))
                    End If
                Next
            End If

            If InStr(tagstring, "作成者") > 0 Or InStr(tagstring, "評価者") > 0 Then
                .Items.Clear()
                Dim syokuin As cデータ_ログイン
                For Each syokuin In mCashManager.mSyokuinJoho
                    If syokuin Is Nothing Then Continue For
                    If syokuin.IsYuko Then
                        .Items.Add(New cComboData(syokuin.Sei & " " & syokuin.Mei, _
                        syokuin.SyokuinCode))
                    End If
                Next
            End If

        End With
    End Sub

    Public Overrides Function InvokePrintData() As Boolean
        ' The dialog opens only when the base print step returns True; it is modal, owned by
        ' Run.クライアントForm, and receives the service kind.
        If MyBase.InvokePrintData() = True Then

            Dim dlg As Dlg印刷_提供サービス計画
            dlg = New Dlg印刷_提供サービス計画(mサービス種別)
            dlg.ShowDialog(Run.クライアントForm)

        End If
    End Function


    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Basic-info rows for the selected user and this service kind, newest plan number first;
        ' all parameters are ignored.
        mViewList = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_基本)("T_サービス計画_提供_基本情報", String.Format("[FK_利用者] = '{0}' And [サービス区分] = {1}", mFirstCare_共通情報.Selected利用者Key, mサービス種別), "[計画書番号] desc", "")
        MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub

    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        ' Saved so the constructor can restore this index when the same service kind is reopened.
        m提供計画書SelectedIndex = mSelIndex
    End Sub
    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim dd As cデータ_提供サービス計画書_基本
        dd = d
        ' 訪問看護 labels use the shortened-era date; the other kinds use the full era date, after the
        ' same "0#" plan number.
        If en.タブシート_番号.提供サービス計画書_訪問看護 = Run.MinorNo Then
            Return New cComboData(Format(dd.計画書番号, "0#") & "　" & fc.d日付関係.和暦年号のみ簡略YMD(dd.計画基準日), dd.PK_計画基準)
        Else
            Return New cComboData(Format(dd.計画書番号, "0#") & "　" & fc.d日付関係.和暦YMD(dd.計画基準日, False), dd.PK_計画基準)

        End If
    End Function
    Public Overrides Sub 利用者リスト更新()
        Dim strSaisinSakuseiBangouField, strKousinbiField As String
        strSaisinSakuseiBangouField = ""
        strKousinbiField = ""

        ' Picks the user-list fields that receive the newest plan number and last update date for
        ' this kind; if no kind matches, both names stay empty.
        Select Case Run.MinorNo
            Case en.タブシート_番号.提供サービス計画書_訪問介護
                strSaisinSakuseiBangouField = "訪問介護計画書_最新作成番号"
                strKousinbiField = "訪問介護計画書_最終更新日"
            Case en.タブシート_番号.提供サービス計画書_訪問看護
                strSaisinSakuseiBangouField = "訪問看護計画書_最新作成番号"
                strKousinbiField = "訪問看護計画書_最終更新日"
            Case en.タブシート_番号.提供サービス計画書_通所介護
                strSaisinSakuseiBangouField = "通所介護計画書_最新作成番号"
                strKousinbiField = "通所介護計画書_最終更新日"
        End Select

        mBrivariaModule.利用者個人_計画書作成日_update("T_サービス計画_提供_基本情報", "計画書番号", strSaisinSakuseiBangouField, "計画基準日", strKousinbiField, False, String.Format("[サービス区分] = '{0}'", mサービス種別), Nothing)
        ' 訪問看護 gets an additional user-list refresh of its own before the base refresh.
        If Run.MinorNo = en.タブシート_番号.提供サービス計画書_訪問看護 Then
            Z_c提供サービス計画書_基本.s_Update利用者リスト_訪問看護("")
        End If
        MyBase.利用者リスト更新()
    End Sub

    Private Sub クライアントForm_計画書PageButtonsCliking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        ' Same change-flag check as the other plan screens, with the result stored on the
        ' subclass's page buttons.
        Dim b As Boolean
        カテゴリ別共通リスト_Clicking(b)
        画面_提供_Pagebuttons.変更フラグ = b
    End Sub

End Class
