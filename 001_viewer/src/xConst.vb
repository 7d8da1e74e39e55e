''' <summary>
''' Holds the viewer's shared constants: two database section and password pairs, placeholder text
''' and dates, file name prefixes and suffixes, integer codes for a custom button, printer flags,
''' and the type names used for desktop layout. Being Const, each value is copied into the code that
''' uses it at compile time, so changing one needs a rebuild of that code.
''' </summary>
Friend Module xConst

    '[DB]------------------------------------------- 
    Public Const DB_SECTION_NAME_FCV2 As String = "MSDE"
    Public Const DB_PASSWORD_FCV2 As String = "<DB_PASSWORD_FCV2>"
    Public Const DB_SECTION_NAME As String = "MSEE"
    Public Const DB_PASSWORD As String = "<DB_PASSWORD>"

    '[日付ダミー]----------------------------------- 
    Public Const WEEK_DUMMY_YMD As String = "2099-01-01"

    '[文字]----------------------------------------- 
    Public Const NOT_KAKUTEI As String = " -- "
    Public Const NOP_JOTAI As String = ""

    '[URL]----------------------------------------- 
    Public Const URL_HELP_DESK As String = "http://support.example/crew/"
    Public Const URL_FC_HOME As String = "http://www.product.example/firstcare/"
    Public Const URL_FC_RENKEI_HOME As String = "http://www.link-center.example/"
    Public Const URL_DEVELOPER As String = "http://support.example/fcare/"

    '[データファイル関連]
    Public Const TEIKYOHYO_LINK_PREFIX As String = "pl_"
    Public Const TEIKYOHYO_SOTATU_FILE_PREFIX As String = "rp_"
    Public Const JISSEKI_LINK_PREFIX As String = "do_"
    Public Const JISSEKI_SOTATU_FILE_PREFIX As String = "rd_"
    Public Const LINK_CTL_SUFFIX As String = "_ctl.txt"
    Public Const LINK_DAT_SUFFIX As String = ".dat"
    Public Const TEMPORARY_ENTRY_PREFIX As String = "temp_"
    Public Const ENTRY_SUFFIX As String = "_entry.txt"
    ''' <summary>
    ''' This value ends with the same text as ENTRY_SUFFIX, so an EndsWith test against ENTRY_SUFFIX
    ''' also matches owner entry files.
    ''' </summary>
    Public Const OWNER_ENTRY_SUFFIX As String = "_owner_entry.txt"
    Public Const CSV_JISSEKI_FILE_NAME As String = "実績データ出力.CSV"

    'ユーザーボタンの文字アライメント用のアレでっせ、これは'
    Public Const BTN_TA_CENTER_CENTER As Integer = 0
    ''' <summary>
    ''' The nine alignment codes run from 0 to 8 and cover a three-by-three grid, with centre-centre
    ''' as 0.
    ''' </summary>
    Public Const BTN_TA_LEFT_TOP As Integer = 1
    Public Const BTN_TA_LEFT_CENTER As Integer = 2
    Public Const BTN_TA_LEFT_BOTTOM As Integer = 3
    Public Const BTN_TA_CENTER_TOP As Integer = 4
    Public Const BTN_TA_CENTER_BOTTOM As Integer = 5
    Public Const BTN_TA_RIGHT_TOP As Integer = 6
    Public Const BTN_TA_RIGHT_CENTER As Integer = 7
    Public Const BTN_TA_RIGHT_BOTTOM As Integer = 8
    'ユーザーボタンの背景色用のアレでっせ、これも'
    Public Const BTN_BC_POP_UP As Integer = 0
    Public Const BTN_BC_PUSH_DOWN As Integer = 1
    Public Const BTN_BC_ON_FOCUS As Integer = 2
    Public Const BTN_BC_DISABLE As Integer = 3
    'ユーザーボタンの数値を右クリックするとき用のアレでっせ、これも'
    Public Const BTN_SOSIN_SYOKAI As Integer = 1
    ''' <summary>
    ''' Send codes start at 1, so 0 matches no send or receive action.
    ''' </summary>
    Public Const BTN_SOSIN_JIKAI As Integer = 2
    Public Const BTN_SOSIN_SAIDO As Integer = 3
    ''' <summary>
    ''' Receive codes are the matching send codes plus 10, for example first-time send 1 becomes
    ''' first-time receive 11.
    ''' </summary>
    Public Const BTN_JUSIN_SYOKAI As Integer = 11
    Public Const BTN_JUSIN_JIKAI As Integer = 12
    Public Const BTN_JUSIN_SAIDO As Integer = 13


    '0:パネル、1:ボタン、2:切り替えボタン'
    Public Const MYBUTTON_TYPE_PANEL As Integer = 0
    Public Const MYBUTTON_TYPE_BUTTON As Integer = 1
    Public Const MYBUTTON_TYPE_TOGGLE As Integer = 2

    ''' <summary>
    ''' This set is separate from the BTN_TA codes: right is 2 here, but 2 means left-centre there,
    ''' so the two sets can't be swapped.
    ''' </summary>
    Public Const TEXT_ALIGNMENT_CENTER As Integer = 0
    Public Const TEXT_ALIGNMENT_LEFT As Integer = 1
    Public Const TEXT_ALIGNMENT_RIGHT As Integer = 2


    'プリンタ印刷用'
    Public Const PRINTER_A4 As Boolean = False
    ''' <summary>
    ''' Paper size and orientation both use False and True, so either pair fits the same Boolean,
    ''' and the compiler can't catch one being passed where the other belongs.
    ''' </summary>
    Public Const PRINTER_A3 As Boolean = True
    Public Const PRINTER_TATE As Boolean = False
    Public Const PRINTER_YOKO As Boolean = True

    '[デスクトップレイアウト用]
    Public Const DB_更新キー名 As String = "更新キー"
    Public Const DB_属性_文字 As String = "varchar"
    Public Const DB_属性_数値 As String = "int"
    Public Const DB_属性_日付 As String = "datetime"
    ''' <summary>
    ''' uniqueidentifier is the SQL Server GUID type, while the three types above are plain varchar,
    ''' int and datetime.
    ''' </summary>
    Public Const DB_属性_更新キー As String = "uniqueidentifier"

    ''' <summary>
    ''' Each value matches a control class name as spelled, so comparing it with a control's
    ''' GetType().Name would match exactly.
    ''' </summary>
    Public Const CTL_Label As String = "Label"
    Public Const CTL_CheckBox As String = "CheckBox"
    Public Const CTL_RadioButton As String = "RadioButton"
    Public Const CTL_TextBox As String = "TextBox"
    Public Const CTL_MaskedTextBox As String = "MaskedTextBox"
    Public Const CTL_ComboBox As String = "ComboBox"
    Public Const CTL_MyHistoryCombo As String = "MyHistoryCombo"
    Public Const CTL_MyDate As String = "MyDate"
    Public Const CTL_MyCalendar As String = "MyCalendar"
    Public Const CTL_MyTel As String = "MyTel"
    Public Const CTL_MyYubin As String = "MyYubin"
    Public Const CTL_Button As String = "Button"
    Public Const CTL_MyButton As String = "MyButton"

    ''' <summary>
    ''' VB date literals read month/day/year in every locale, so this is 31 December 2099, a later
    ''' date than the 2099-01-01 string in WEEK_DUMMY_YMD.
    ''' </summary>
    Public Const MAX_DATE As DateTime = #12/31/2099#
    ''' <summary>
    ''' Equal to DateTime.MinValue, the default of an unset DateTime, so an uninitialised date field
    ''' compares equal to this.
    ''' </summary>
    Public Const NULL_DATE As DateTime = #01/01/0001#

End Module
