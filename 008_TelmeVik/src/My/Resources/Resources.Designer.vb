Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TelmeVik.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property beeFree版ロゴ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("beeFree版ロゴ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居住_J1_居住者情報_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居住_J1_居住者情報_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居住_J2_入居管理_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居住_J2_入居管理_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居住_J4_健康管理_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居住_J4_健康管理_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居住_J5_日常業務_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居住_J5_日常業務_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居住_J6_利用管理_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居住_J6_利用管理_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居住_J7_請求管理_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居住_J7_請求管理_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居住_J8_各種登録情報_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居住_J8_各種登録情報_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居宅_S1_利用者情報_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居宅_S1_利用者情報_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居宅_S2_アセスメント_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居宅_S2_アセスメント_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居宅_S3_サービス計画_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居宅_S3_サービス計画_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居宅_S4_予定管理_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居宅_S4_予定管理_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居宅_S5_日常業務_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居宅_S5_日常業務_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居宅_S6_実績管理_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居宅_S6_実績管理_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居宅_S7_請求管理_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居宅_S7_請求管理_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居宅_S8_各種登録情報_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居宅_S8_各種登録情報_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居宅_T1_利用者情報_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居宅_T1_利用者情報_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居宅_T3_サービス計画_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居宅_T3_サービス計画_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居宅_T4_予定管理_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居宅_T4_予定管理_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居宅_T5_日常業務_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居宅_T5_日常業務_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居宅_T6_実績管理_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居宅_T6_実績管理_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居宅_T7_請求管理_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居宅_T7_請求管理_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_居宅_T8_各種登録情報_機能説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_居宅_T8_各種登録情報_機能説明", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_支援_1_利用者情報_背景() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_支援_1_利用者情報_背景", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_支援_2_アセスメント_背景() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_支援_2_アセスメント_背景", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_支援_3_サービス計画_背景() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_支援_3_サービス計画_背景", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_支援_4_予定管理_背景() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_支援_4_予定管理_背景", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_支援_5_日常業務_背景() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_支援_5_日常業務_背景", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_支援_6_実績管理_背景() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_支援_6_実績管理_背景", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_支援_7_請求管理_背景() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_支援_7_請求管理_背景", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BK_支援_8_各種登録情報_背景() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BK_支援_8_各種登録情報_背景", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Color_Ini() As String
            Get
                Return ResourceManager.GetString("Color_Ini", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property CreateTable_SQL_V5_居宅版() As String
            Get
                Return ResourceManager.GetString("CreateTable_SQL_V5_居宅版", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property icon_blue() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_blue", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property icon_green() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_green", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property icon_navy() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_navy", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property icon_orange() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_orange", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property icon_pink() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_pink", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property icon_purple() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_purple", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property memo_white() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("memo_white", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property memo_Yellow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("memo_Yellow", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Message_Ini() As String
            Get
                Return ResourceManager.GetString("Message_Ini", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property modoru() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("modoru", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property modoru_click() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("modoru_click", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property modoru_click_gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("modoru_click_gray", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property modoru_gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("modoru_gray", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property modoru_mo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("modoru_mo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property modoru_mo_gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("modoru_mo_gray", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NetFax_button_active() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NetFax_button_active", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NetFax_button_hover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NetFax_button_hover", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NetFax_button_normal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NetFax_button_normal", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NetFax_button_visited() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NetFax_button_visited", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SIDEボタン_なし_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SIDEボタン_なし_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SIDEボタン_なし_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SIDEボタン_なし_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SIDEボタン_なし_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SIDEボタン_なし_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SIDEボタン_選択リスト_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SIDEボタン_選択リスト_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property susumu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("susumu", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property susumu_click() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("susumu_click", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property susumu_click_gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("susumu_click_gray", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property susumu_gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("susumu_gray", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property susumu_mo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("susumu_mo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property susumu_mo_gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("susumu_mo_gray", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property today() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("today", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property today_click() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("today_click", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property today_click_gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("today_click_gray", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property today_gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("today_gray", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property today_mo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("today_mo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property today_mo_gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("today_mo_gray", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_HELP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_HELP", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_HELP_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_HELP_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_HELP_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_HELP_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k1_利用者情報() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k1_利用者情報", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k1_利用者情報_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k1_利用者情報_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k1_利用者情報_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k1_利用者情報_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k1_利用者情報_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k1_利用者情報_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k1_利用者情報_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k1_利用者情報_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k1_居住者情報() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k1_居住者情報", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k1_居住者情報_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k1_居住者情報_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k1_居住者情報_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k1_居住者情報_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k1_居住者情報_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k1_居住者情報_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k1_居住者情報_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k1_居住者情報_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k2_HA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k2_HA", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k2_HA_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k2_HA_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k2_HA_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k2_HA_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k2_HA_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k2_HA_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k2_アセスメント() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k2_アセスメント", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k2_アセスメント_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k2_アセスメント_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k2_アセスメント_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k2_アセスメント_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k2_アセスメント_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k2_アセスメント_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k2_アセスメント_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k2_アセスメント_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k3_サービス計画() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k3_サービス計画", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k3_サービス計画_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k3_サービス計画_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k3_サービス計画_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k3_サービス計画_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k3_サービス計画_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k3_サービス計画_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k3_サービス計画_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k3_サービス計画_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k4_予定管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k4_予定管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k4_予定管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k4_予定管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k4_予定管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k4_予定管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k4_予定管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k4_予定管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k4_予定管理_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k4_予定管理_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k5_日常業務() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k5_日常業務", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k5_日常業務_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k5_日常業務_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k5_日常業務_MO_メール() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k5_日常業務_MO_メール", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k5_日常業務_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k5_日常業務_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k5_日常業務_クリック_メール() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k5_日常業務_クリック_メール", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k5_日常業務_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k5_日常業務_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k5_日常業務_通常_メール() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k5_日常業務_通常_メール", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k5_日常業務_通常_メール受信() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k5_日常業務_通常_メール受信", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k5_日常業務_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k5_日常業務_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k5_日常業務_選択_メール() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k5_日常業務_選択_メール", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k6_利用管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k6_利用管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k6_利用管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k6_利用管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k6_利用管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k6_利用管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k6_利用管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k6_利用管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k6_利用管理_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k6_利用管理_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k6_実績管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k6_実績管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k6_実績管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k6_実績管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k6_実績管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k6_実績管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k6_実績管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k6_実績管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k6_実績管理_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k6_実績管理_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k7_請求管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k7_請求管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k7_請求管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k7_請求管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k7_請求管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k7_請求管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k7_請求管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k7_請求管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k7_請求管理_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k7_請求管理_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k8_各種登録情報() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k8_各種登録情報", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k8_各種登録情報_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k8_各種登録情報_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k8_各種登録情報_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k8_各種登録情報_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k8_各種登録情報_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k8_各種登録情報_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k8_各種登録情報_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k8_各種登録情報_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k9_維持管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k9_維持管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k9_維持管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k9_維持管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k9_維持管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k9_維持管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k9_維持管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k9_維持管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_k9_維持管理_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_k9_維持管理_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_s2_入居管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_s2_入居管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_s2_入居管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_s2_入居管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_s2_入居管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_s2_入居管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_s2_入居管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_s2_入居管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_s2_入居管理_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_s2_入居管理_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_s2_施設利用管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_s2_施設利用管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_s2_施設利用管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_s2_施設利用管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_s2_施設利用管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_s2_施設利用管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_s2_施設利用管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_s2_施設利用管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_s2_施設利用管理_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_s2_施設利用管理_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_モード_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_モード_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_モード_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_モード_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_モード_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_モード_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_モード_居住() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_モード_居住", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_モード_提供() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_モード_提供", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_モード_支援() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_モード_支援", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_戻る() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_戻る", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_戻る_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_戻る_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_戻る_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_戻る_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_現在時刻() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_現在時刻", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_現在時刻_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_現在時刻_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_現在時刻_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_現在時刻_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_進む() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_進む", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_進む_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_進む_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_進む_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_進む_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_高齢者住宅版_切替アイコン_居住モード() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_高齢者住宅版_切替アイコン_居住モード", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_高齢者住宅版_切替アイコン_居住モード_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_高齢者住宅版_切替アイコン_居住モード_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_高齢者住宅版_切替アイコン_居住モード_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_高齢者住宅版_切替アイコン_居住モード_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_高齢者住宅版_切替アイコン_居住モード_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_高齢者住宅版_切替アイコン_居住モード_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_高齢者住宅版_切替アイコン_提供モード() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_高齢者住宅版_切替アイコン_提供モード", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_高齢者住宅版_切替アイコン_提供モード_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_高齢者住宅版_切替アイコン_提供モード_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_高齢者住宅版_切替アイコン_提供モード_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_高齢者住宅版_切替アイコン_提供モード_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_高齢者住宅版_切替アイコン_提供モード_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_高齢者住宅版_切替アイコン_提供モード_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_高齢者住宅版_切替アイコン_支援モード() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_高齢者住宅版_切替アイコン_支援モード", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_高齢者住宅版_切替アイコン_支援モード_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_高齢者住宅版_切替アイコン_支援モード_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_高齢者住宅版_切替アイコン_支援モード_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_高齢者住宅版_切替アイコン_支援モード_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_高齢者住宅版_切替アイコン_支援モード_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_高齢者住宅版_切替アイコン_支援モード_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_高齢者住宅版_現在の業務モード_居住() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_高齢者住宅版_現在の業務モード_居住", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_高齢者住宅版_現在の業務モード_提供() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_高齢者住宅版_現在の業務モード_提供", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_高齢者住宅版_現在の業務モード_支援() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_高齢者住宅版_現在の業務モード_支援", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5_高齢者住宅版_高齢者住宅版_画面切替ダイアログ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5_高齢者住宅版_高齢者住宅版_画面切替ダイアログ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V5起動中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V5起動中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property WongBakerFaceScale_all() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WongBakerFaceScale_all", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_1_利用者情報_公費() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_1_利用者情報_公費", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_1_利用者情報_未定() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_1_利用者情報_未定", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_1_利用者情報_減額() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_1_利用者情報_減額", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_1_利用者情報_経過介護() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_1_利用者情報_経過介護", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_1_利用者情報_自立() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_1_利用者情報_自立", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_1_利用者情報_要介護1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_1_利用者情報_要介護1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_1_利用者情報_要介護2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_1_利用者情報_要介護2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_1_利用者情報_要介護3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_1_利用者情報_要介護3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_1_利用者情報_要介護4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_1_利用者情報_要介護4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_1_利用者情報_要介護5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_1_利用者情報_要介護5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_1_利用者情報_要支援1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_1_利用者情報_要支援1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_1_利用者情報_要支援2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_1_利用者情報_要支援2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_2_アセスメント_自立() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_2_アセスメント_自立", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_2_サービス計画_公費() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_2_サービス計画_公費", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_2_サービス計画_未定() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_2_サービス計画_未定", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_2_サービス計画_減額() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_2_サービス計画_減額", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_2_サービス計画_経過介護() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_2_サービス計画_経過介護", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_2_サービス計画_要介護1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_2_サービス計画_要介護1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_2_サービス計画_要介護2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_2_サービス計画_要介護2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_2_サービス計画_要介護3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_2_サービス計画_要介護3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_2_サービス計画_要介護4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_2_サービス計画_要介護4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_2_サービス計画_要介護5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_2_サービス計画_要介護5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_2_サービス計画_要支援1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_2_サービス計画_要支援1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_2_サービス計画_要支援2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_2_サービス計画_要支援2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_3_サービス計画_自立() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_3_サービス計画_自立", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_3_プラン情報_公費() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_3_プラン情報_公費", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_3_プラン情報_未定() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_3_プラン情報_未定", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_3_プラン情報_減額() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_3_プラン情報_減額", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_3_プラン情報_経過介護() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_3_プラン情報_経過介護", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_3_プラン情報_要介護1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_3_プラン情報_要介護1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_3_プラン情報_要介護2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_3_プラン情報_要介護2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_3_プラン情報_要介護3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_3_プラン情報_要介護3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_3_プラン情報_要介護4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_3_プラン情報_要介護4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_3_プラン情報_要介護5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_3_プラン情報_要介護5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_3_プラン情報_要支援1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_3_プラン情報_要支援1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_3_プラン情報_要支援2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_3_プラン情報_要支援2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_4_予定管理_自立() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_4_予定管理_自立", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_4_日常_支１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_4_日常_支１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_4_日常_支２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_4_日常_支２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_4_日常_未定() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_4_日常_未定", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_4_日常_経過() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_4_日常_経過", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_4_日常_要１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_4_日常_要１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_4_日常_要２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_4_日常_要２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_4_日常_要３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_4_日常_要３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_4_日常_要４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_4_日常_要４", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_4_日常_要５() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_4_日常_要５", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_4_日常業務_公費() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_4_日常業務_公費", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_4_日常業務_減額() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_4_日常業務_減額", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_5_ケア実績_公費() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_5_ケア実績_公費", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_5_ケア実績_減額() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_5_ケア実績_減額", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_5_実績_支１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_5_実績_支１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_5_実績_支２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_5_実績_支２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_5_実績_未定() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_5_実績_未定", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_5_実績_経過() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_5_実績_経過", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_5_実績_要１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_5_実績_要１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_5_実績_要２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_5_実績_要２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_5_実績_要３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_5_実績_要３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_5_実績_要４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_5_実績_要４", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_5_実績_要５() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_5_実績_要５", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_5_日常業務_自立() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_5_日常業務_自立", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_6_実績管理_自立() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_6_実績管理_自立", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_x_アセス_公費() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_x_アセス_公費", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_x_アセス_支１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_x_アセス_支１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_x_アセス_支２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_x_アセス_支２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_x_アセス_未定() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_x_アセス_未定", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_x_アセス_減額() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_x_アセス_減額", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_x_アセス_経過() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_x_アセス_経過", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_x_アセス_要１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_x_アセス_要１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_x_アセス_要２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_x_アセス_要２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_x_アセス_要３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_x_アセス_要３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_x_アセス_要４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_x_アセス_要４", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_x_アセス_要５() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_x_アセス_要５", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_11_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_11_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_11_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_11_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_11_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_11_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_12_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_12_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_12_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_12_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_12_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_12_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_13_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_13_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_13_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_13_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_13_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_13_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_14_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_14_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_14_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_14_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_14_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_14_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_15_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_15_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_15_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_15_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_15_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_15_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_16_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_16_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_16_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_16_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_16_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_16_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_17_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_17_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_17_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_17_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_17_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_17_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_21_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_21_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_21_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_21_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_21_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_21_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_22_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_22_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_22_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_22_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_22_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_22_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_23_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_23_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_23_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_23_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_23_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_23_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_27_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_27_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_27_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_27_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_27_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_27_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_31_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_31_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_31_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_31_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_31_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_31_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_38_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_38_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_38_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_38_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_38_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_38_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_43_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_43_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_43_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_43_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_43_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_43_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_46_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_46_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_46_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_46_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_46_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_46_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_71_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_71_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_71_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_71_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_71_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_71_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_72_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_72_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_72_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_72_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_72_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_72_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_73_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_73_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_73_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_73_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_73_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_73_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_99_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_99_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_99_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_99_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_サービス事業所_99_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_サービス事業所_99_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_社外支援1利用者() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_社外支援1利用者", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_社外支援2計画() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_社外支援2計画", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_社外支援3プラン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_社外支援3プラン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_社外支援4日常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_社外支援4日常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_社外支援5実績() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_社外支援5実績", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_社外支援6アセス() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_社外支援6アセス", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコンG_サービス事業所_自社指定() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコンG_サービス事業所_自社指定", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ケア記録_ファイル添付() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ケア記録_ファイル添付", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ケア記録_昇順アロー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ケア記録_昇順アロー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ケア記録_降順アロー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ケア記録_降順アロー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property サンプル_写真枠_0405_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("サンプル_写真枠_0405_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タイトル_4月間スケジュール_作成状況一覧() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タイトル_4月間スケジュール_作成状況一覧", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タイトル_6スケジュール実績_作成状況一覧() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タイトル_6スケジュール実績_作成状況一覧", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タイトル_6スケジュール実績_加減算設定() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タイトル_6スケジュール実績_加減算設定", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_1_利用者情報_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_1_利用者情報_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_1_利用者情報_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_1_利用者情報_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_1_利用者情報_選択_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_1_利用者情報_選択_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_2_アセスメント_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_2_アセスメント_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_2_アセスメント_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_2_アセスメント_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_2_アセスメント_選択_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_2_アセスメント_選択_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_3_サービス計画_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_3_サービス計画_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_3_サービス計画_MO_v5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_3_サービス計画_MO_v5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_3_サービス計画_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_3_サービス計画_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_3_サービス計画_選択_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_3_サービス計画_選択_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_3_サービス計画_選択_クリック_v5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_3_サービス計画_選択_クリック_v5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_3_サービス計画_選択_通常_v5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_3_サービス計画_選択_通常_v5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_4_予定管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_4_予定管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_4_予定管理_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_4_予定管理_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_4_予定管理_選択_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_4_予定管理_選択_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_5_日常業務_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_5_日常業務_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_5_日常業務_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_5_日常業務_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_5_日常業務_選択_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_5_日常業務_選択_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_5_短_日常業務_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_5_短_日常業務_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_5_短_日常業務_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_5_短_日常業務_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_5_短_日常業務_選択_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_5_短_日常業務_選択_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_6_実績管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_6_実績管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_6_実績管理_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_6_実績管理_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_6_実績管理_選択_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_6_実績管理_選択_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_7_請求管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_7_請求管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_7_請求管理_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_7_請求管理_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_7_請求管理_選択_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_7_請求管理_選択_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_8_各種登録情報_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_8_各種登録情報_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_8_各種登録情報_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_8_各種登録情報_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_8_各種登録情報_選択_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_8_各種登録情報_選択_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_9_維持管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_9_維持管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_9_維持管理_通常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_9_維持管理_通常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property タブシートG_9_維持管理_選択_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タブシートG_9_維持管理_選択_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ネームプレート_1_利用者() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ネームプレート_1_利用者", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ネームプレート_2_計画() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ネームプレート_2_計画", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ネームプレート_3_プラン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ネームプレート_3_プラン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ネームプレート_4_日常() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ネームプレート_4_日常", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ネームプレート_5_実績() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ネームプレート_5_実績", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ネームプレート_6_アセスメント() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ネームプレート_6_アセスメント", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ネームプレート_6_連携() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ネームプレート_6_連携", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ネームプレート_8_登録() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ネームプレート_8_登録", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ネームプレート_9_維持管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ネームプレート_9_維持管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 人体図() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("人体図", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_1利用者情報() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_1利用者情報", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_1利用者情報_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_1利用者情報_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_1利用者情報_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_1利用者情報_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_1利用者情報_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_1利用者情報_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_2入居管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_2入居管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_2入居管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_2入居管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_2入居管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_2入居管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_2入居管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_2入居管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_3日常業務() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_3日常業務", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_3日常業務_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_3日常業務_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_3日常業務_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_3日常業務_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_3日常業務_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_3日常業務_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_4利用管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_4利用管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_4利用管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_4利用管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_4利用管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_4利用管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_4利用管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_4利用管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_5請求管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_5請求管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_5請求管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_5請求管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_5請求管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_5請求管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_5請求管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_5請求管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_6各種登録情報() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_6各種登録情報", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_6各種登録情報_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_6各種登録情報_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_6各種登録情報_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_6各種登録情報_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_6各種登録情報_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_6各種登録情報_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_7維持管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_7維持管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_7維持管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_7維持管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_7維持管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_7維持管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_top_7維持管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_top_7維持管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_帯() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_帯", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_終了() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_終了", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_終了_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_終了_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 住宅版_終了_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("住宅版_終了_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 共通_背景() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("共通_背景", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真未設定_利用者_ライトブルー文字() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真未設定_利用者_ライトブルー文字", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真未設定_利用者_女性() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真未設定_利用者_女性", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真未設定_利用者_男性() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真未設定_利用者_男性", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真未設定_職員_ライトブルー文字() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真未設定_職員_ライトブルー文字", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真未設定_職員_女性() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真未設定_職員_女性", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真未設定_職員_本人写真() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真未設定_職員_本人写真", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真未設定_職員_男性() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真未設定_職員_男性", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 名前欄_10施設_長バー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("名前欄_10施設_長バー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 名前欄_1利用者情報() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("名前欄_1利用者情報", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 名前欄_2サービス計画() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("名前欄_2サービス計画", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 名前欄_3予定_長バー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("名前欄_3予定_長バー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 名前欄_3月間ケアプラン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("名前欄_3月間ケアプラン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 名前欄_4日常業務() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("名前欄_4日常業務", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 名前欄_4日常業務_長バー393() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("名前欄_4日常業務_長バー393", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 名前欄_5月間ケア実績() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("名前欄_5月間ケア実績", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 名前欄_6実績長2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("名前欄_6実績長2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 名前欄_8各種登録() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("名前欄_8各種登録", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 名前欄_8各種登録_長() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("名前欄_8各種登録_長", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 名前欄_8各種登録長2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("名前欄_8各種登録長2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 名前欄_9維持管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("名前欄_9維持管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 名前欄_アセスメント() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("名前欄_アセスメント", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 名前欄_実績管理_長393() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("名前欄_実績管理_長393", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 地域密着型特定施設() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("地域密着型特定施設", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 地域密着型特定施設_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("地域密着型特定施設_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 地域密着型特定施設_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("地域密着型特定施設_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 定期巡回() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("定期巡回", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 定期巡回_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("定期巡回_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 定期巡回_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("定期巡回_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property 小icon_提供版() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("小icon_提供版", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property 小icon_支援版() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("小icon_支援版", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property 小icon_高齢者住宅版() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("小icon_高齢者住宅版", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_1利用者情報() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_1利用者情報", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_1利用者情報_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_1利用者情報_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_1利用者情報_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_1利用者情報_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_1利用者情報_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_1利用者情報_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_2HA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_2HA", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_2HA_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_2HA_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_2HA_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_2HA_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_2HA_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_2HA_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_3サービス計画() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_3サービス計画", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_3サービス計画_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_3サービス計画_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_3サービス計画_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_3サービス計画_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_3サービス計画_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_3サービス計画_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_4予定管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_4予定管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_4予定管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_4予定管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_4予定管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_4予定管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_4予定管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_4予定管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_5日常業務() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_5日常業務", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_5日常業務_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_5日常業務_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_5日常業務_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_5日常業務_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_5日常業務_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_5日常業務_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_6実績管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_6実績管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_6実績管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_6実績管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_6実績管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_6実績管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_6実績管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_6実績管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_7請求管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_7請求管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_7請求管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_7請求管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_7請求管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_7請求管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_7請求管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_7請求管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_8各種登録情報() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_8各種登録情報", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_8各種登録情報_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_8各種登録情報_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_8各種登録情報_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_8各種登録情報_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_8各種登録情報_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_8各種登録情報_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_9維持管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_9維持管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_9維持管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_9維持管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_9維持管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_9維持管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_top_9維持管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_top_9維持管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_帯() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_帯", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_終了() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_終了", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_終了_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_終了_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提供版_終了_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提供版_終了_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_1利用者情報() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_1利用者情報", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_1利用者情報_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_1利用者情報_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_1利用者情報_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_1利用者情報_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_1利用者情報_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_1利用者情報_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_2アセスメント() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_2アセスメント", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_2アセスメント_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_2アセスメント_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_2アセスメント_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_2アセスメント_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_2アセスメント_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_2アセスメント_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_3サービス計画() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_3サービス計画", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_3サービス計画_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_3サービス計画_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_3サービス計画_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_3サービス計画_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_3サービス計画_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_3サービス計画_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_4予定管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_4予定管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_4予定管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_4予定管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_4予定管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_4予定管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_4予定管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_4予定管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_5日常業務() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_5日常業務", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_5日常業務_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_5日常業務_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_5日常業務_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_5日常業務_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_5日常業務_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_5日常業務_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_6実績管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_6実績管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_6実績管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_6実績管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_6実績管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_6実績管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_6実績管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_6実績管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_7請求管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_7請求管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_7請求管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_7請求管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_7請求管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_7請求管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_7請求管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_7請求管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_8各種登録情報() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_8各種登録情報", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_8各種登録情報_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_8各種登録情報_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_8各種登録情報_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_8各種登録情報_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_8各種登録情報_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_8各種登録情報_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_9維持管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_9維持管理", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_9維持管理_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_9維持管理_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_9維持管理_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_9維持管理_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_top_9維持管理_無効() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_top_9維持管理_無効", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_帯() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_帯", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_終了() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_終了", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_終了_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_終了_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 支援版_終了_クリック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支援版_終了_クリック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 特定施設_短期利用() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("特定施設_短期利用", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 特定施設_短期利用_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("特定施設_短期利用_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 特定施設_短期利用_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("特定施設_短期利用_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 状態バー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("状態バー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 画面切替_提供から支援() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("画面切替_提供から支援", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 画面切替_支援から提供() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("画面切替_支援から提供", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 確定のロック() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("確定のロック", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 維持管理_TOP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("維持管理_TOP", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 背景_1_利用者() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景_1_利用者", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 背景_2_計画() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景_2_計画", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 背景_3_プラン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景_3_プラン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 背景_3_予定管理_TOP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景_3_予定管理_TOP", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 背景_4_日常業務() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景_4_日常業務", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 背景_5_実績() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景_5_実績", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 背景_5_実績管理_TOP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景_5_実績管理_TOP", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 背景_6_アセス() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景_6_アセス", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 背景_6_連携() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景_6_連携", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 背景_7_請求() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景_7_請求", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 背景_8_登録() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景_8_登録", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 背景_9_維持() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景_9_維持", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 背景_リストヘッダ_共通() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景_リストヘッダ_共通", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 背景_施設利用管理_TOP統計() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景_施設利用管理_TOP統計", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 背景_週間スケジュール_ビュー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景_週間スケジュール_ビュー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 背景_週間スケジュール_ビュー1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景_週間スケジュール_ビュー1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 複合型() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("複合型", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 複合型_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("複合型_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 複合型_選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("複合型_選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 請求_矢印() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("請求_矢印", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 週間_時間_タイトル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("週間_時間_タイトル", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 週間_曜日_タイトル_月曜から() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("週間_曜日_タイトル_月曜から", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 週間_曜日_タイトル_月曜から_計画書() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("週間_曜日_タイトル_月曜から_計画書", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
