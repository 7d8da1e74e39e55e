''' <summary>
''' Two screen classes and seven print classes for 訪問看護 work together in this file. The screen
''' classes c提供サービス計画書_利用者状況記録_訪問看護 and c提供サービス計画書_基本情報_訪問看護 act as factories: they create the
''' page-switch button, the 基本情報 data object and the 基本情報 print class, and both report
''' en.サービス種類.訪問看護. Both screens read and write one Shared value, 訪問看護作成状況ComboLastSelectedIndex,
''' which holds the last creation-status combo index. Each print class overrides the document name,
''' and the 指示書以降 classes also override MyDataList. Each print class's 印刷対象チェックボックスvisible runs the
''' base setup first and then reshapes Dlg印刷_訪問看護, so that in the 指示書以降 classes only that class's
''' own document box is left checked.
''' </summary>
Public Class c提供サービス計画書_利用者状況記録_訪問看護
    Inherits Abstract画面_提供サービス計画書_利用者状況記録


    ''' <summary>
    ''' Returns a new button object on every call; the 基本情報 screen at the end of the file returns
    ''' the same type.
    ''' </summary>
    Public Overrides Function CreateMyページ切り替えボタン() As Abstract提供サービス計画書ページ切り替えボタン
        Return New My提供サービス計画書ページ切り替え_訪問看護()
    End Function

    Protected Overrides Function Create印刷クラスインスタンス() As Abstract印刷_サービス計画_提供サービス計画書
        ' Builds the 基本情報 print class from the current selection: the client form, the selected
        ' 利用者 key, mViewList with mSelIndex, the current mData, and mData.FK_計画基準 as the
        ' related-data key.
        Return New c提供サービス計画書_印刷_訪問看護_基本情報(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList, mSelIndex, mData, mData.FK_計画基準, Nothing)

    End Function
    Public Overrides Function Create基本情報データインスタンス() As Abstractデータ_提供サービス計画書_基本情報v5
        Return New cデータ_提供サービス計画書_基本情報_訪問看護
    End Function

    Public Overrides Function サービス種類() As en.サービス種類
        Return en.サービス種類.訪問看護
    End Function

    ''' <summary>
    ''' Backed by the Shared property on c提供サービス計画書_基本情報_訪問看護, so this screen and that one share a
    ''' single value for the whole process; an index saved on one screen is read back by the other.
    ''' </summary>
    Public Overrides Property 作成状況ComboLastSelectedIndex As Integer
        Get
            Return c提供サービス計画書_基本情報_訪問看護.訪問看護作成状況ComboLastSelectedIndex

        End Get
        Set(value As Integer)
            c提供サービス計画書_基本情報_訪問看護.訪問看護作成状況ComboLastSelectedIndex = value

        End Set
    End Property


End Class
#Region "基本情報計画"

''' <summary>
''' The 基本情報 print class passes its first six arguments straight to the base and customises only the
''' document name and the print dialog.
''' </summary>
Public Class c提供サービス計画書_印刷_訪問看護_基本情報
    Inherits Abstract提供サービス計画書_印刷_訪問看護

    Public Sub New(ByVal ParentFom As Form, ByVal argFK_利用者 As String, ByVal argArray基本情報リスト As cデータ_基本(), ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer, ByVal argArray指示書データリスト As cデータ_提供サービス計画書_訪問看護指示書())

        MyBase.New(ParentFom, argFK_利用者, argArray基本情報リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)
    End Sub
    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            ' Each print class in this file returns its own fixed name here, and the base uses it
            ' as the print document name.
            Return "訪問看護計画"
        End Get
    End Property
    ''' <summary>
    ''' The base setup runs first, so any control that both set ends with the value assigned here;
    ''' moving the MyBase call to the end would let the base overwrite these settings.
    ''' </summary>
    Protected Overrides Sub 印刷対象チェックボックスvisible()

        MyBase.印刷対象チェックボックスvisible()

        With Dlg印刷_訪問看護


            '******************************************************
            ' 共通設定
            '******************************************************
            .chk利用者状況.Checked = True

            ' Both flag branches are empty, so the option setup below runs only when the print
            ' comes neither from the 基本情報 screen nor from the list.
            If Is基本情報画面からの印刷 Then

            ElseIf Is一覧からの印刷 Then
            Else
                .gb印刷オプション.Visible = True
                .chkヘッダー印刷なし.Visible = True

                ' Setting Checked to False and then copying Checked into Enabled leaves the box
                ' unchecked and greyed out; 事業所控え then copies 国指定書式, so it ends the same way.
                .chk国指定書式印刷なし.Checked = False
                .chk国指定書式印刷なし.Enabled = .chk国指定書式印刷なし.Checked

                .chk事業所控えを印刷する.Checked = .chk国指定書式印刷なし.Checked
                .chk事業所控えを印刷する.Enabled = .chk国指定書式印刷なし.Checked

                ' The five document boxes below copy chk指示書's Checked into both their Checked and
                ' their Enabled. Clearing chk指示書 therefore leaves all six unchecked and disabled,
                ' and changing this one assignment would change all of them.
                .chk指示書.Checked = False
                .chk指示書.Enabled = .chk指示書.Checked

                .chk計画書.Checked = .chk指示書.Checked
                .chk計画書.Enabled = .chk指示書.Checked

                .chk記録書Ⅰ.Checked = .chk指示書.Checked
                .chk記録書Ⅰ.Enabled = .chk指示書.Checked

                .chk記録書Ⅱ.Checked = .chk指示書.Checked
                .chk記録書Ⅱ.Enabled = .chk指示書.Checked

                .chk報告書.Checked = .chk指示書.Checked
                .chk報告書.Enabled = .chk指示書.Checked

                .chk情報提供書.Checked = .chk指示書.Checked
                .chk情報提供書.Enabled = .chk指示書.Checked

                ' The addressee boxes follow the same pattern: ケアマネ宛 and 利用者宛 copy 主治医宛, so all
                ' three end unchecked and disabled.
                .chk主治医宛.Checked = False
                .chk主治医宛.Enabled = .chk主治医宛.Checked

                .chkケアマネ宛.Checked = .chk主治医宛.Checked
                .chkケアマネ宛.Enabled = .chk主治医宛.Checked

                .chk利用者宛.Checked = .chk主治医宛.Checked
                .chk利用者宛.Enabled = .chk主治医宛.Checked

                ' These lines hide the parent containers rather than the controls, so every other
                ' control in those containers is hidden as well.
                .txt同意欄文章.Parent.Visible = False


                .chk介護予防.Parent.Visible = False

            End If


            ' This block runs after every branch above, but only when Run.PageNo is 0. It shows
            ' and enables the report date, the month option, the consent option, the proxy-writer
            ' fields, the issuing-institution option and the 主治医 honorific.
            If Run.PageNo = 0 Then

                .lbl報告日.Visible = True
                .lbl報告日.Enabled = True
                .date報告日.Visible = True
                .date報告日.Enabled = True


                .chk計画書に何月分かを印刷する.Visible = True
                .chk計画書に何月分かを印刷する.Enabled = True
                .chk利用者の同意日署名捺印欄を設ける.Visible = True
                .chk利用者の同意日署名捺印欄を設ける.Enabled = True

                .chk代筆者名続柄代筆理由を設ける.Visible = True
                ' Enabled is copied from the consent checkbox once, at the moment this method
                ' runs; this code does not update it when the consent box is toggled later.
                .chk代筆者名続柄代筆理由を設ける.Enabled = .chk利用者の同意日署名捺印欄を設ける.Checked

                .lbl続柄.Visible = True
                .lbl続柄.Enabled = True

                .txt代筆者の続柄.Visible = True
                .txt代筆者の続柄.Enabled = True

                .lbl代筆の理由.Visible = True
                .lbl代筆の理由.Enabled = True

                .txt代筆理由.Visible = True
                .txt代筆理由.Enabled = True


                .chk指示書の発行元医療機関は印刷しない.Visible = True
                .chk指示書の発行元医療機関は印刷しない.Enabled = True


                .lbl主治医_敬称.Visible = True
                .lbl主治医_敬称.Enabled = True

                .txt主治医_敬称.Visible = True
                .txt主治医_敬称.Enabled = True
            End If
        End With
    End Sub

End Class
#End Region
''' <summary>
''' The 報告書 print class keeps its own data array and the screen's selected key in addition to what
''' the base receives.
''' </summary>
Public Class c提供サービス計画書_印刷_訪問看護_指示書以降_報告書
    Inherits Abstract提供サービス計画書_印刷_訪問看護_指示書以降

    ''' <summary>
    ''' Returns the 報告書 array stored by the constructor, not the instruction list held by the base.
    ''' </summary>
    Protected Overrides Function MyDataList() As cデータ_基本()
        Return Array報告書データリスト
    End Function

    Public Sub New(ByVal ParentFom As Form, ByVal argFK_利用者 As String, ByVal argArray作成状況リスト As cデータ_基本(), ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer, ByVal argListLabel As String, ByVal argArray指示書データリスト As cデータ_提供サービス計画書_訪問看護指示書(), ByVal argArray報告書データリスト As cデータ_提供サービス計画書_訪問看護報告書(), ByVal argTargetキー As String)
        MyBase.new(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ, argListLabel, argArray指示書データリスト)

        ' Both fields are assigned only after MyBase.new returns, so any code the base constructor
        ' runs sees them unset.
        Array報告書データリスト = argArray報告書データリスト
        _画面selectedKey = argTargetキー
    End Sub


    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "訪問看護報告書"
        End Get
    End Property

    ''' <summary>
    ''' After the base setup, only 報告書 is left checked. The window-envelope group, the report date
    ''' and the 主治医 honorific stay usable, and the proxy-writer group is hidden.
    ''' </summary>
    Protected Overrides Sub 印刷対象チェックボックスvisible()
        MyBase.印刷対象チェックボックスvisible()


        With Dlg印刷_訪問看護

            ''******************************************************
            '' 指示書画面から呼ばれた時
            ''******************************************************
            .gb対象帳票作成日.Text = "報告対象年月"


            .gb印刷オプション.Visible = True
            .gb窓付き封筒.Visible = True

            .chk報告書.Checked = True

            If True Then
                ' The If True block always runs. Clearing chk利用者状況 and then copying Checked into
                ' Enabled disables it, and that False starts the chain below.
                .chk利用者状況.Checked = False
                .chk利用者状況.Enabled = .chk利用者状況.Checked
            End If


            ' Each box takes its Checked from the previous box's Enabled and its Enabled from its
            ' own Checked. Trace: 利用者状況 Enabled False → 指示書 False/False → 記録書Ⅰ → 記録書Ⅱ → 計画書 →
            ' 情報提供書, all unchecked and disabled. The order matters because each statement reads
            ' the one before it.
            .chk指示書.Checked = .chk利用者状況.Enabled
            .chk指示書.Enabled = .chk指示書.Checked


            .chk記録書Ⅰ.Checked = .chk指示書.Enabled
            .chk記録書Ⅰ.Enabled = .chk記録書Ⅰ.Checked

            .chk記録書Ⅱ.Checked = .chk記録書Ⅰ.Enabled
            .chk記録書Ⅱ.Enabled = .chk記録書Ⅱ.Checked


            .chk計画書.Checked = .chk記録書Ⅱ.Enabled
            .chk計画書.Enabled = .chk計画書.Checked

            .chk情報提供書.Checked = .chk計画書.Enabled
            .chk情報提供書.Enabled = .chk情報提供書.Checked

            ' Hides the containers of the consent text and the 介護予防 box; the report has neither
            ' option.
            .txt同意欄文章.Parent.Visible = False


            .chk介護予防.Parent.Visible = False


            .gb代筆者の続柄と代筆の理由.Visible = False
            .lbl報告日.Visible = True
            .lbl報告日.Enabled = True

            .date報告日.Visible = True
            .date報告日.Enabled = True


            .lbl主治医_敬称.Visible = True
            .lbl主治医_敬称.Enabled = True

            .txt主治医_敬称.Visible = True
            .txt主治医_敬称.Enabled = True


        End With
    End Sub
End Class

''' <summary>
''' The 情報提供書 print class stores its own array and the selected key after the base constructor, in
''' the same way as the 報告書 class.
''' </summary>
Public Class c提供サービス計画書_印刷_訪問看護_指示書以降_情報提供書
    Inherits Abstract提供サービス計画書_印刷_訪問看護_指示書以降

    Protected Overrides Function MyDataList() As cデータ_基本()
        Return Array情報提供書データリスト
    End Function

    Public Sub New(ByVal ParentFom As Form, ByVal argFK_利用者 As String, ByVal argArray作成状況リスト As cデータ_基本(), ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer, ByVal argListLabel As String, ByVal argArray指示書データリスト As cデータ_提供サービス計画書_訪問看護指示書(), ByVal argArray情報提供書データリスト As cデータ_提供サービス計画書_訪問看護情報提供書(), ByVal argTargetキー As String)
        MyBase.new(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ, argListLabel, argArray指示書データリスト)

        Array情報提供書データリスト = argArray情報提供書データリスト
        _画面selectedKey = argTargetキー
    End Sub
    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "訪問看護情報提供書"
        End Get
    End Property

    Protected Overrides Sub 印刷対象チェックボックスvisible()
        MyBase.印刷対象チェックボックスvisible()


        With Dlg印刷_訪問看護

            ''******************************************************
            '' 指示書画面から呼ばれた時
            ''******************************************************
            .gb対象帳票作成日.Text = "情報提供対象年月"


            ' Only the no-header option is shown inside the option group; the 国指定書式 and 事業所控え
            ' boxes are hidden, and so is the window-envelope group, unlike for 報告書 and 計画書.
            .gb印刷オプション.Visible = True
            .chkヘッダー印刷なし.Visible = True
            .chk国指定書式印刷なし.Visible = False
            .chk事業所控えを印刷する.Visible = False

            .gb窓付き封筒.Visible = False

            .chk情報提供書.Checked = True

            If True Then
                .chk利用者状況.Checked = False
                .chk利用者状況.Enabled = .chk利用者状況.Checked
            End If

            ' This is the same cascade as in the 報告書 class, ending at 計画書, so 情報提供書 (checked
            ' above) is the only document box left checked.
            .chk指示書.Checked = .chk利用者状況.Enabled
            .chk指示書.Enabled = .chk指示書.Checked

            .chk記録書Ⅰ.Checked = .chk指示書.Enabled
            .chk記録書Ⅰ.Enabled = .chk記録書Ⅰ.Checked

            .chk記録書Ⅱ.Checked = .chk記録書Ⅰ.Enabled
            .chk記録書Ⅱ.Enabled = .chk記録書Ⅱ.Checked


            .chk報告書.Checked = .chk記録書Ⅱ.Enabled
            .chk報告書.Enabled = .chk報告書.Checked

            .chk計画書.Checked = .chk報告書.Enabled
            .chk計画書.Enabled = .chk計画書.Checked

            .txt同意欄文章.Parent.Visible = False


            .chk介護予防.Parent.Visible = False


            .gb代筆者の続柄と代筆の理由.Visible = False
        End With
    End Sub
End Class

''' <summary>
''' The 指示書 print class stores no array or key of its own; its list is the instruction array it
''' passed to the base.
''' </summary>
Public Class c提供サービス計画書_印刷_訪問看護_指示書以降_指示書
    Inherits Abstract提供サービス計画書_印刷_訪問看護_指示書以降

    Protected Overrides Function MyDataList() As cデータ_基本()
        ' Returns the array given to the constructor as argArray指示書リスト and forwarded to the base.
        Return Array指示書データリスト
    End Function

    Public Sub New(ByVal ParentFom As Form, ByVal argFK_利用者 As String, ByVal argArray作成状況リスト As cデータ_基本(), ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer, ByVal argListLabel As String, ByVal argArray指示書リスト As cデータ_提供サービス計画書_訪問看護指示書())
        MyBase.new(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ, argListLabel, argArray指示書リスト)

    End Sub
    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "訪問看護指示書"
        End Get
    End Property
    ''' <summary>
    ''' Unlike its siblings, this override does not set the gb対象帳票作成日 caption, and it keeps the
    ''' issuing-institution option shown and enabled.
    ''' </summary>
    Protected Overrides Sub 印刷対象チェックボックスvisible()
        MyBase.印刷対象チェックボックスvisible()

        With Dlg印刷_訪問看護

            .gb印刷オプション.Visible = True
            .chk国指定書式印刷なし.Visible = False
            .chkヘッダー印刷なし.Visible = True

            .chk事業所控えを印刷する.Visible = False

            .gb窓付き封筒.Visible = False

            .chk指示書.Checked = True

            ' Starts the cascade: 利用者状況 is disabled, so 計画書, 記録書Ⅰ, 記録書Ⅱ, 報告書 and 情報提供書 each end
            ' unchecked and disabled, leaving only 指示書 checked.
            .chk利用者状況.Checked = False
            .chk利用者状況.Enabled = .chk利用者状況.Checked

            .chk計画書.Checked = .chk利用者状況.Enabled
            .chk計画書.Enabled = .chk計画書.Checked


            .chk記録書Ⅰ.Checked = .chk計画書.Enabled
            .chk記録書Ⅰ.Enabled = .chk記録書Ⅰ.Checked

            .chk記録書Ⅱ.Checked = .chk記録書Ⅰ.Enabled
            .chk記録書Ⅱ.Enabled = .chk記録書Ⅱ.Checked

            .chk報告書.Checked = .chk記録書Ⅱ.Enabled
            .chk報告書.Enabled = .chk報告書.Checked

            .chk情報提供書.Checked = .chk報告書.Enabled
            .chk情報提供書.Enabled = .chk情報提供書.Checked

            .chk介護予防.Parent.Visible = False

            .txt同意欄文章.Parent.Visible = False


            .chk指示書の発行元医療機関は印刷しない.Visible = True
            .chk指示書の発行元医療機関は印刷しない.Enabled = True
            .gb代筆者の続柄と代筆の理由.Visible = False
        End With
    End Sub
End Class

''' <summary>
''' The 計画書 print class stores the 計画書 array and the selected key after the base constructor
''' returns.
''' </summary>
Public Class c提供サービス計画書_印刷_訪問看護_指示書以降_計画書
    Inherits Abstract提供サービス計画書_印刷_訪問看護_指示書以降

    Protected Overrides Function MyDataList() As cデータ_基本()
        Return Array計画書データリスト
    End Function

    Public Sub New(ByVal ParentFom As Form, ByVal argFK_利用者 As String, ByVal argArray作成状況リスト As cデータ_基本(), ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer, ByVal argListLabel As String, ByVal argArray指示書データリスト As cデータ_提供サービス計画書_訪問看護指示書(), ByVal argArray計画書データリスト As cデータ_提供サービス計画書_訪問看護計画書(), ByVal argTargetキー As String)
        MyBase.new(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ, argListLabel, argArray指示書データリスト)
        Array計画書データリスト = argArray計画書データリスト
        _画面selectedKey = argTargetキー
    End Sub


    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "訪問看護計画書"
        End Get
    End Property

    ''' <summary>
    ''' Leaves only 計画書 checked and opens up the consent, month, proxy-writer and honorific controls
    ''' for it.
    ''' </summary>
    Protected Overrides Sub 印刷対象チェックボックスvisible()
        MyBase.印刷対象チェックボックスvisible()


        With Dlg印刷_訪問看護

            ''******************************************************
            '' 指示書画面から呼ばれた時
            ''******************************************************
            .gb対象帳票作成日.Text = "計画対象年月"


            .gb印刷オプション.Visible = True
            .gb窓付き封筒.Visible = True

            .chk計画書.Checked = True

            If True Then
                .chk利用者状況.Checked = False
                .chk利用者状況.Enabled = .chk利用者状況.Checked
            End If


            .chk指示書.Checked = .chk利用者状況.Enabled
            .chk指示書.Enabled = .chk指示書.Checked


            .chk記録書Ⅰ.Checked = .chk指示書.Enabled
            .chk記録書Ⅰ.Enabled = .chk記録書Ⅰ.Checked

            .chk記録書Ⅱ.Checked = .chk記録書Ⅰ.Enabled
            .chk記録書Ⅱ.Enabled = .chk記録書Ⅱ.Checked


            .chk報告書.Checked = .chk記録書Ⅱ.Enabled
            .chk報告書.Enabled = .chk報告書.Checked

            .chk情報提供書.Checked = .chk報告書.Enabled
            .chk情報提供書.Enabled = .chk情報提供書.Checked

            ' This is the only print class in the file that makes the consent text container
            ' visible; every other class hides it.
            .txt同意欄文章.Parent.Visible = True

            .chk介護予防.Parent.Visible = False

            .chk計画書に何月分かを印刷する.Visible = True
            .chk計画書に何月分かを印刷する.Enabled = True

            .chk利用者の同意日署名捺印欄を設ける.Visible = True
            .chk利用者の同意日署名捺印欄を設ける.Enabled = True



            .chk利用者の同意日署名捺印欄を設ける.Visible = True
            .chk利用者の同意日署名捺印欄を設ける.Enabled = True

            .chk代筆者名続柄代筆理由を設ける.Visible = True
            ' As in the 基本情報 class, the proxy option's Enabled is a one-time copy of the consent
            ' box's current Checked value.
            .chk代筆者名続柄代筆理由を設ける.Enabled = .chk利用者の同意日署名捺印欄を設ける.Checked

            .lbl続柄.Visible = True
            .lbl続柄.Enabled = True

            .txt代筆者の続柄.Visible = True
            .txt代筆者の続柄.Enabled = True


            .lbl代筆の理由.Visible = True
            .lbl代筆の理由.Enabled = True

            .txt代筆理由.Visible = True
            .txt代筆理由.Enabled = True






            ' The 主治医 honorific is also shown by the 基本情報 class (only when Run.PageNo is 0) and by
            ' the 報告書 class.
            .lbl主治医_敬称.Visible = True
            .lbl主治医_敬称.Enabled = True

            .txt主治医_敬称.Visible = True
            .txt主治医_敬称.Enabled = True


        End With
    End Sub
End Class


''' <summary>
''' The 記録書Ⅰ print class stores the 記録書Ⅰ array and the selected key after the base constructor
''' returns.
''' </summary>
Public Class c提供サービス計画書_印刷_訪問看護_指示書以降_記録書Ⅰ
    Inherits Abstract提供サービス計画書_印刷_訪問看護_指示書以降

    Protected Overrides Function MyDataList() As cデータ_基本()
        Return Array記録書Ⅰデータリスト
    End Function

    Public Sub New(ByVal ParentFom As Form, ByVal argFK_利用者 As String, ByVal argArray作成状況リスト As cデータ_基本(), ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer, ByVal argListLabel As String, ByVal argArray指示書データリスト As cデータ_提供サービス計画書_訪問看護指示書(), ByVal argArray記録書Ⅰデータリスト As cデータ_提供サービス計画書_訪問看護記録書Ⅰ(), ByVal argTargetキー As String)
        MyBase.new(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ, argListLabel, argArray指示書データリスト)

        Array記録書Ⅰデータリスト = argArray記録書Ⅰデータリスト
        _画面selectedKey = argTargetキー
    End Sub
    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "訪問看護記録書Ⅰ"
        End Get
    End Property

    Protected Overrides Sub 印刷対象チェックボックスvisible()
        MyBase.印刷対象チェックボックスvisible()


        With Dlg印刷_訪問看護

            ''******************************************************
            '' 指示書画面から呼ばれた時
            ''******************************************************
            .gb対象帳票作成日.Text = "初回訪問年月日"


            .gb印刷オプション.Visible = True
            .chkヘッダー印刷なし.Visible = True
            .chk国指定書式印刷なし.Visible = False
            .chk事業所控えを印刷する.Visible = False

            .gb窓付き封筒.Visible = False

            .chk記録書Ⅰ.Checked = True

            If True Then
                .chk利用者状況.Checked = False
                .chk利用者状況.Enabled = .chk利用者状況.Checked
            End If

            ' The cascade skips 記録書Ⅰ, which was checked above, and runs 指示書 → 計画書 → 記録書Ⅱ → 報告書 →
            ' 情報提供書, leaving them all unchecked and disabled.
            .chk指示書.Checked = .chk利用者状況.Enabled
            .chk指示書.Enabled = .chk指示書.Checked


            .chk計画書.Checked = .chk指示書.Enabled
            .chk計画書.Enabled = .chk計画書.Checked

            .chk記録書Ⅱ.Checked = .chk計画書.Enabled
            .chk記録書Ⅱ.Enabled = .chk記録書Ⅱ.Checked

            .chk報告書.Checked = .chk記録書Ⅱ.Enabled
            .chk報告書.Enabled = .chk報告書.Checked


            .chk情報提供書.Checked = .chk報告書.Enabled
            .chk情報提供書.Enabled = .chk情報提供書.Checked

            .txt同意欄文章.Parent.Visible = False


            .chk介護予防.Parent.Visible = False


            .gb代筆者の続柄と代筆の理由.Visible = False
        End With
    End Sub
End Class


''' <summary>
''' The 記録書Ⅱ print class stores the 記録書Ⅱ array and the selected key after the base constructor
''' returns.
''' </summary>
Public Class c提供サービス計画書_印刷_訪問看護_指示書以降_記録書Ⅱ
    Inherits Abstract提供サービス計画書_印刷_訪問看護_指示書以降

    Protected Overrides Function MyDataList() As cデータ_基本()
        Return Array記録書Ⅱデータリスト
    End Function
    Public Sub New(ByVal ParentFom As Form, ByVal argFK_利用者 As String, ByVal argArray作成状況リスト As cデータ_基本(), ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer, ByVal argListLabel As String, ByVal argArray指示書データリスト As cデータ_提供サービス計画書_訪問看護指示書(), ByVal argArray記録書Ⅱデータリスト As cデータ_提供サービス計画書_訪問看護記録書Ⅱ(), ByVal argTargetキー As String)
        MyBase.new(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ, argListLabel, argArray指示書データリスト)

        Array記録書Ⅱデータリスト = argArray記録書Ⅱデータリスト
        _画面selectedKey = argTargetキー
    End Sub

    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "訪問看護記録書Ⅱ"
        End Get
    End Property
    Protected Overrides Sub 印刷対象チェックボックスvisible()
        MyBase.印刷対象チェックボックスvisible()


        With Dlg印刷_訪問看護

            ''******************************************************
            '' 指示書画面から呼ばれた時
            ''******************************************************
            .gb対象帳票作成日.Text = "訪問年月日"


            .gb印刷オプション.Visible = True
            .chkヘッダー印刷なし.Visible = True
            .chk国指定書式印刷なし.Visible = False
            .chk事業所控えを印刷する.Visible = False

            .gb窓付き封筒.Visible = False

            .chk記録書Ⅱ.Checked = True

            If True Then
                .chk利用者状況.Checked = False
                .chk利用者状況.Enabled = .chk利用者状況.Checked
            End If

            ' The cascade leaves out only 記録書Ⅱ, so every other document box ends unchecked and
            ' disabled.
            .chk指示書.Checked = .chk利用者状況.Enabled
            .chk指示書.Enabled = .chk指示書.Checked

            .chk記録書Ⅰ.Checked = .chk指示書.Enabled
            .chk記録書Ⅰ.Enabled = .chk記録書Ⅰ.Checked


            .chk計画書.Checked = .chk記録書Ⅰ.Enabled
            .chk計画書.Enabled = .chk計画書.Checked

            .chk報告書.Checked = .chk計画書.Enabled
            .chk報告書.Enabled = .chk報告書.Checked

            .chk情報提供書.Checked = .chk報告書.Enabled
            .chk情報提供書.Enabled = .chk情報提供書.Checked

            .txt同意欄文章.Parent.Visible = False


            .chk介護予防.Parent.Visible = False


            .gb代筆者の続柄と代筆の理由.Visible = False


        End With
    End Sub
End Class
''' <summary>
''' The 基本情報 screen owns the Shared index used by both screens and holds its data in a typed private
''' field.
''' </summary>
Public Class c提供サービス計画書_基本情報_訪問看護
    Inherits Abstract画面_提供サービス計画書_基本情報
    ''' <summary>
    ''' Being Shared, this is one value per process for both screens in this file; like any Integer
    ''' it starts at 0 until something sets it.
    ''' </summary>
    Public Shared Property 訪問看護作成状況ComboLastSelectedIndex As Integer


    ''' <summary>
    ''' Reads クライアントForm during construction, so it must already be non-null here or the constructor
    ''' throws.
    ''' </summary>
    Public Sub New()
        Showgrp職業At訪問看護計画書以外()
    End Sub
    ''' <summary>
    ''' Makes grp職業 visible with no condition attached.
    ''' </summary>
    Private Sub Showgrp職業At訪問看護計画書以外()
        クライアントForm.grp職業.Visible = True
    End Sub

    Public Overrides Function CreateMyページ切り替えボタン() As Abstract提供サービス計画書ページ切り替えボタン
        Return New My提供サービス計画書ページ切り替え_訪問看護()
    End Function

    Public Overrides Function Create印刷クラスインスタンス() As Abstract印刷_サービス計画_提供サービス計画書
        ' mData is Nothing until Create基本情報データインスタンスWithItemData has run, so calling this first
        ' throws when it reads mData.PK_計画基準.
        Return New c提供サービス計画書_印刷_訪問看護_基本情報(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList, mSelIndex, mData, mData.PK_計画基準, Nothing)
    End Function

    ''' <summary>
    ''' Returns a separate empty instance; only the item-list method below fills the field that
    ''' mData exposes.
    ''' </summary>
    Public Overrides Function Create基本情報データインスタンス() As Abstractデータ_提供サービス計画書_基本情報v5
        Return New cデータ_提供サービス計画書_基本情報_訪問看護
    End Function


    ''' <summary>
    ''' This field is the only store behind mData; nothing but Create基本情報データインスタンスWithItemData
    ''' assigns it.
    ''' </summary>
    Dim myData As cデータ_提供サービス計画書_基本情報_訪問看護


    Public Overrides Sub Create基本情報データインスタンスWithItemData(itemList As List(Of cItemData))
        ' Replaces myData on every call, building it from itemList with the table name
        ' T_サービス計画_提供_基本情報.
        myData = New cデータ_提供サービス計画書_基本情報_訪問看護(itemList, "T_サービス計画_提供_基本情報")
    End Sub

    Public Overrides ReadOnly Property mData As Abstractデータ_提供サービス計画書_基本情報v5
        Get
            Return myData
        End Get
    End Property

    Public Overrides Function サービス種類() As en.サービス種類
        Return en.サービス種類.訪問看護
    End Function

    Public Overrides Property 作成状況ComboLastSelectedIndex As Integer
        Get
            Return 訪問看護作成状況ComboLastSelectedIndex

        End Get
        Set(value As Integer)
            訪問看護作成状況ComboLastSelectedIndex = value

        End Set
    End Property

    ''' <summary>
    ''' These are fixed names of the 利用者 cache fields that hold the latest creation date and the
    ''' latest creation number.
    ''' </summary>
    Public Overrides ReadOnly Property 利用者キャッシュ最新作成日フィールド名() As String
        Get
            Return "訪問看護計画書_最終更新日"
        End Get
    End Property

    Public Overrides ReadOnly Property 利用者キャッシュ最新作成番号フィールド名() As String
        Get
            Return "訪問看護計画書_最新作成番号"
        End Get
    End Property
End Class
