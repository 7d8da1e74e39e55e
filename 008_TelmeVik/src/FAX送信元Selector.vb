''' <summary>
''' Lets the user choose the sending office and sender for a FAX and shows that office's address,
''' TEL and FAX. On load, it clears the direct child text boxes, initialises both combos and
''' preselects the company's own office. Non-admin users are locked to themselves as sender. Each
''' change of office selection re-reads the key and facility flag from the combo and refills the
''' fields, from the company's facility data or from the looked-up office record. Callers can
''' preselect through Select自社事業所 and Select送信者 and read the result through the read-only
''' properties.
''' </summary>
Public Class FAX送信元Selector

    ''' <summary>
    ''' Assigned only in the selection-changed handler; Nothing when the combo's key is Nothing,
    ''' empty or whitespace.
    ''' </summary>
    Private m送信元事業所情報 As cCashJigyosyo
    Public ReadOnly Property 送信元事業所情報() As cCashJigyosyo
        Get
            Return Me.m送信元事業所情報
        End Get
    End Property

    Public Property 送信元事業所名() As String
        Get
            Return Me.txt送信元事業所名.Text
        End Get
        Set(ByVal value As String)
            Me.txt送信元事業所名.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Copied from the combo on each selection change; when True, the address fields come from the
    ''' company's facility data instead of the office record.
    ''' </summary>
    Private m送信元Is施設 As Boolean
    Public ReadOnly Property 送信元Is施設() As Boolean
        Get
            Return Me.m送信元Is施設
        End Get
    End Property

    Public ReadOnly Property 送信者キー() As String
        Get
            Return Me.cbo送信者._Selected職員Key
        End Get
    End Property

    Public ReadOnly Property 送信者名() As String
        Get
            Return Me.cbo送信者.Text
        End Get
    End Property

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        If Me.DesignMode Then Exit Sub

        ' Only direct children of Me.Controls are cleared; text boxes nested in containers keep
        ' their text.
        For Each ctr As Object In Me.Controls
            Dim txt As System.Windows.Forms.TextBoxBase = TryCast(ctr, System.Windows.Forms.TextBoxBase)
            If txt IsNot Nothing Then txt.Text = ""
        Next

        Me.cbo自社事業所._InitCombo_認証適用後()
        Me.cbo送信者._InitCombo()

        Me.cbo自社事業所.SelectItemBy事業所PK_Key(Get自社情報.FK_事業所番号, False, Nothing)

        Dim login_info As cデータ_ログイン = Get職員情報(PropRes.LoginUserId)
        ' Admins may pick any sender; others get their own staff code and a disabled combo, so the
        ' sender cannot be changed.
        If login_info.Is権限_Admin Then
            Me.cbo送信者.Enabled = True
        Else
            Me.cbo送信者._Selected職員Key = login_info.SyokuinCode
            Me.cbo送信者.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' With no arguments, the blank entry is selected; with is施設 True, an empty key is still passed
    ''' on, so the facility entry can be selected.
    ''' </summary>
    Public Sub Select自社事業所(Optional ByVal 事業所PK_Key As String = Nothing, Optional ByVal is施設 As Boolean = False, Optional ByVal 事業所名 As String = Nothing)
        '事業所PKキー指定が無ければ、ブランクを選択
        If is施設 = False AndAlso String.IsNullOrEmpty(事業所PK_Key) Then
            Me.cbo自社事業所._SeletetedIndexBy業務モード(-1)
            Exit Sub
        End If

        Me.cbo自社事業所.SelectItemBy事業所PK_Key(事業所PK_Key, is施設, 事業所名)
    End Sub
    Public Sub Select送信者(ByVal 職員Key As String)
        Me.cbo送信者._Selected職員Key = 職員Key
    End Sub

    Private Sub cbo自社事業所_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo自社事業所.SelectedIndexChanged

        Dim key As String = Me.cbo自社事業所._GetSelected事業所PK_Key

        ' A whitespace-only key is treated the same as no selection.
        If key Is Nothing OrElse key.Trim.Length = 0 Then
            Me.m送信元事業所情報 = Nothing
        Else
            Me.m送信元事業所情報 = Get_サービス事業所情報_PK_Key(key)
        End If

        Me.m送信元Is施設 = Me.cbo自社事業所._SelectedIs施設名称
        Me.txt送信元事業所名.Text = cbo自社事業所._GetSelected事業所名称

        If Me.m送信元Is施設 Then

            Dim jyousyo As cデータ_登録_自社情報 = Get自社情報()

            ' Produces "〒" + postal code, a full-width space, then prefecture, city and both
            ' remaining parts joined with no separator.
            Me.txt送信元住所.Text = String.Format("〒{0}　{1}{2}{3}{4}" _
                    , jyousyo.施設住所_郵便番号 _
                    , jyousyo.施設住所_都道府県 _
                    , jyousyo.施設住所_市区町村 _
                    , jyousyo.施設住所_その他 _
                    , jyousyo.施設住所_その他2 _
                    )
            Me.txt送信元TEL.Text = jyousyo.施設_TEL
            Me.txt送信元FAX.Text = jyousyo.施設_FAX

            jyousyo = Nothing
        Else
            ' With no office record, the fields are blanked so they do not keep the previous
            ' office's values.
            If Me.m送信元事業所情報 Is Nothing Then
                Me.txt送信元住所.Text = ""
                Me.txt送信元TEL.Text = ""
                Me.txt送信元FAX.Text = ""
            Else
                With Me.m送信元事業所情報
                    Me.txt送信元住所.Text = String.Format("〒{0}　{1}{2}{3}{4}" _
                            , .住所_郵便番号 _
                            , .住所_都道府県 _
                            , .住所_市区町村 _
                            , .住所_その他 _
                            , .住所_その他2 _
                            )
                    Me.txt送信元TEL.Text = .TEL
                    Me.txt送信元FAX.Text = .FAX
                End With
            End If


        End If
    End Sub


End Class
