' Holds the program's shared constants: database section names and passwords, web addresses,
' file-name prefixes and suffixes, option-button captions, numeric UI codes, control type names,
' claim export folder names and boundary dates. It also holds three small functions for values
' that cannot be constants. All members are module-level, so callers use them without
' qualification. Get居住サービス_名称 and Get課金記録_ケア記録でのボタン名称 read the flags Is居宅支援モード and Isサービス提供モード, so
' their result follows whatever those flags hold at call time.
Option Strict On
Option Explicit On

Imports System.Drawing

''' <summary>
''' 定数
''' 　ユーティリティにあるような単純な関数も定数として取扱う
''' </summary>
Public Module xConst

#Region "旧　定数"
    ''' <summary>データベース関連</summary>
    Public Const DB_SECTION_NAME_FCV2 As String = "MSDE"
    ''' <summary>データベース関連</summary>
    Public Const DB_PASSWORD_FCV2 As String = "YOUR_DB_PASSWORD_FCV2"
    ''' <summary>
    ''' ＦＣｏｒｅＶ4　データベース用　接続パスワード
    ''' </summary>
    Public Const DB_SECTION_NAME As String = "MSEE"
    ''' <summary>
    ''' Pairs with DB_SECTION_NAME in the same way that DB_PASSWORD_FCV2 pairs with
    ''' DB_SECTION_NAME_FCV2.
    ''' </summary>
    Public Const DB_PASSWORD As String = "YOUR_DB_PASSWORD"
    ''' <summary>Name of the table-definition text a backup carries; the web helper sets it by edition.</summary>
    Public SQL_DEFINE_TEXT As String = "CreateTable.SQL.V5_居宅版"

    ''' <summary>
    ''' 平成２６年度　制度改正対応
    ''' </summary>
    Public Const Const平成26年度4月報酬改定_年月 As Integer = 201404

    ''' <summary>
    ''' 週間サービス計画表の表示で使用するダミーデータ
    ''' </summary>
    Public Const WEEK_DUMMY_YMD As String = "2099-01-01"

#End Region

#Region "新 定数"
    ''' <summary>
    ''' 記録入力で 事業所名 を直接入力する場合、
    ''' データテーブルに書き込まれる 事業所マスターキー値
    ''' </summary>
    Public Const FK_サービス事業所_事業所名直接入力専用 As String = "000000000000_0"

    ''' <summary>
    ''' The spaces on both sides belong to the value, so an equality test must use this exact string
    ''' and not a trimmed "--".
    ''' </summary>
    Public Const NOT_KAKUTEI As String = " -- "
    Public Const NOP_JOTAI As String = ""

#End Region

#Region " F.C Web URL "

    ''' <summary>
    ''' F.Cヘルプオンライン
    ''' </summary>
    Public Const URL_HELP_DESK As String = "http://rsup.net/crew/"

    ''' <summary>
    ''' Each address in this region is complete, with its scheme, so it can be opened as it stands.
    ''' </summary>
    Public Const URL_FC_HOME_居宅 As String = "http://www.care-vendor.example/jump_kyotaku.html"

    Public Const URL_FC_RENKEI_HOME As String = "http://www.care-partner.example/"

    Public Const URL_DEVELOPER As String = "http://www.care-partner.example/support/toremote.html"
    Public Const URL_RSUPPORT_V5 As String = "http://rc50.jp/fcare"

#End Region


#Region " ファイル接頭詞接尾詞 "

    ''' <summary>
    ''' Changing any prefix or suffix here changes the file names built from it, so files already
    ''' written under the old value would no longer match.
    ''' </summary>
    Public Const TEIKYOHYO_LINK_PREFIX As String = "pl_"
    Public Const TEIKYOHYO_SOTATU_FILE_PREFIX As String = "rp_"

    Public Const JISSEKI_LINK_PREFIX As String = "do_"
    Public Const JISSEKI_SOTATU_FILE_PREFIX As String = "rd_"

    Public Const LINK_CTL_SUFFIX As String = "_ctl.txt"
    Public Const LINK_DAT_SUFFIX As String = ".dat"

    ''' <summary>
    ''' OWNER_ENTRY_SUFFIX ends with ENTRY_SUFFIX, so a name test such as EndsWith(ENTRY_SUFFIX)
    ''' also matches owner entry files.
    ''' </summary>
    Public Const TEMPORARY_ENTRY_PREFIX As String = "temp_"
    Public Const ENTRY_SUFFIX As String = "_entry.txt"
    Public Const OWNER_ENTRY_SUFFIX As String = "_owner_entry.txt"

    ''' <summary> 実績データ出力.CSV</summary>
    Public Const CSV_JISSEKI_FILE_NAME As String = "実績データ出力.CSV"

#End Region

#Region " 各種オプション状態ボタン テキスト "

    ''' <summary> --- ※特定事業所加算等</summary>
    Public Const 付帯サービス_ボタン_未設定 As String = "---"
    ''' <summary> 該当 ※看護体制減算等</summary>
    Public Const 付帯サービス_ボタン_該当 As String = "該当"

    ''' <summary>
    ''' The 内部名称 value identifies the button, and the three strings after it are its caption values.
    ''' </summary>
    Public Const 加算_ボタン_欠員と超過_内部名称 As String = "対象_XX_減算指定"
    Public Const 加算_ボタン_欠員と超過_なし As String = "なし"
    Public Const 加算_ボタン_欠員と超過_定超 As String = "定員超過"
    Public Const 加算_ボタン_欠員と超過_人欠 As String = "職員欠員"

    Public Const 加算_ボタン_サービス提供体制強化_内部名称 As String = "対象_XX_サービス提供体制強化加算"

    ''' <summary>
    ''' Several caption sets share the same text (なし, Ⅰ, Ⅱ, Ⅲ), so a caption alone does not show
    ''' which add-on it belongs to. Compare it against the constant of the matching set.
    ''' </summary>
    Public Const 加算_ボタン_11特定事業所加算_なし As String = "なし"
    Public Const 加算_ボタン_11特定事業所加算_Ⅰ As String = "Ⅰ"
    Public Const 加算_ボタン_11特定事業所加算_Ⅱ As String = "Ⅱ"
    Public Const 加算_ボタン_11特定事業所加算_Ⅲ As String = "Ⅲ"

    Public Const 加算_ボタン_14短期集中リハ加算_なし As String = "なし"
    ''' <summary>
    ''' The digits are full-width characters, so a caption typed with ASCII digits, such as "1月以内",
    ''' is not equal to this value.
    ''' </summary>
    Public Const 加算_ボタン_14短期集中リハ加算_1月以内 As String = "１月以内"
    Public Const 加算_ボタン_14短期集中リハ加算_3月以内 As String = "３月以内"

    Public Const 加算_ボタン_15個別機能訓練加算_なし As String = "なし"
    Public Const 加算_ボタン_15個別機能訓練加算_加算1 As String = "加算Ⅰ"
    Public Const 加算_ボタン_15個別機能訓練加算_加算2 As String = "加算Ⅱ"

    Public Const 加算_ボタン_16短期集中リハ加算_なし As String = "なし"
    Public Const 加算_ボタン_16短期集中リハ加算_1月以内 As String = "１月以内"
    Public Const 加算_ボタン_16短期集中リハ加算_3月以内 As String = "３月以内"

    ''' <summary>
    ''' This set has only two captions and no one-month option, unlike the 14 and 16 sets.
    ''' </summary>
    Public Const 加算_ボタン_64短期集中リハ加算_なし As String = "なし"
    Public Const 加算_ボタン_64短期集中リハ加算_3月以内 As String = "３月以内"

    Public Const 加算_ボタン_訪問看護資格者区分_正看護師 As String = "正看護師"
    Public Const 加算_ボタン_訪問看護資格者区分_准看護師 As String = "准看護師"
    Public Const 加算_ボタン_訪問看護資格者区分_理学療法士 As String = "理学療法士"

    Public Const 加算_ボタン_サービス提供体制強化加算_なし As String = "なし"
    Public Const 加算_ボタン_サービス提供体制強化加算_Ⅰ As String = "Ⅰ"
    Public Const 加算_ボタン_サービス提供体制強化加算_Ⅱ As String = "Ⅱ"
    Public Const 加算_ボタン_サービス提供体制強化加算_Ⅲ As String = "Ⅲ"

#End Region

#Region " FC.WinMain.ActiveMode "

    ''' <summary>
    ''' Alignment codes run from 0 to 8. Center-center is 0, the left column is 1 to 3 (top, center,
    ''' bottom), center top and bottom are 4 and 5, and the right column is 6 to 8.
    ''' </summary>
    Public Const BTN_TA_CENTER_CENTER As Integer = 0
    Public Const BTN_TA_LEFT_TOP As Integer = 1
    Public Const BTN_TA_LEFT_CENTER As Integer = 2
    Public Const BTN_TA_LEFT_BOTTOM As Integer = 3
    Public Const BTN_TA_CENTER_TOP As Integer = 4
    Public Const BTN_TA_CENTER_BOTTOM As Integer = 5
    Public Const BTN_TA_RIGHT_TOP As Integer = 6
    Public Const BTN_TA_RIGHT_CENTER As Integer = 7
    Public Const BTN_TA_RIGHT_BOTTOM As Integer = 8

    ''' <summary>
    ''' Visual state codes for a button, from 0 to 3.
    ''' </summary>
    Public Const BTN_BC_POP_UP As Integer = 0
    Public Const BTN_BC_PUSH_DOWN As Integer = 1
    Public Const BTN_BC_ON_FOCUS As Integer = 2
    Public Const BTN_BC_DISABLE As Integer = 3

    Public Const BTN_SOSIN_SYOKAI As Integer = 1
    Public Const BTN_SOSIN_JIKAI As Integer = 2
    Public Const BTN_SOSIN_SAIDO As Integer = 3

    ''' <summary>
    ''' Each receive code is the matching send code plus 10. For example, 初回 is 1 for sending and 11
    ''' for receiving.
    ''' </summary>
    Public Const BTN_JUSIN_SYOKAI As Integer = 11
    Public Const BTN_JUSIN_JIKAI As Integer = 12
    Public Const BTN_JUSIN_SAIDO As Integer = 13
#End Region

#Region "MyButton.ButtonType"
    Public Const MYBUTTON_TYPE_PANEL As Integer = 0
    Public Const MYBUTTON_TYPE_BUTTON As Integer = 1
    Public Const MYBUTTON_TYPE_TOGGLE As Integer = 2
#End Region

#Region " TEXTALIGNMENT "
    ''' <summary>
    ''' These codes differ from BTN_TA_*: here left is 1 and right is 2, so the two sets cannot be
    ''' swapped.
    ''' </summary>
    Public Const TEXT_ALIGNMENT_CENTER As Integer = 0
    Public Const TEXT_ALIGNMENT_LEFT As Integer = 1
    Public Const TEXT_ALIGNMENT_RIGHT As Integer = 2
#End Region

#Region " プリンタ用紙サイズ "
    ''' <summary>
    ''' Paper size is one Boolean flag. False means A4 and True means A3.
    ''' </summary>
    Public Const PRINTER_A4 As Boolean = False
    Public Const PRINTER_A3 As Boolean = True
#End Region

#Region " プリンタ用紙向き "

    ''' <summary>
    ''' Orientation is also one Boolean flag. False means portrait and True means landscape.
    ''' </summary>
    Public Const PRINTER_TATE As Boolean = False
    Public Const PRINTER_YOKO As Boolean = True

#End Region

#Region " DB カラム属性 及び 名称 "
    Public Const DB_更新キー名 As String = "更新キー"

    ''' <summary>
    ''' These are SQL Server type names with no length, and 更新キー columns use uniqueidentifier.
    ''' </summary>
    Public Const DB_属性_文字 As String = "varchar"
    Public Const DB_属性_数値 As String = "int"
    Public Const DB_属性_日付 As String = "datetime"
    Public Const DB_属性_更新キー As String = "uniqueidentifier"
#End Region


#Region " 入力コントロール "
    ''' <summary>
    ''' Each value spells a control type name. Where a control's type name is compared with these
    ''' strings, renaming a control class also requires changing its string here.
    ''' </summary>
    Public Const CTL_Label As String = "Label"
    Public Const CTL_CheckBox As String = "CheckBox"
    Public Const CTL_RadioButton As String = "RadioButton"
    Public Const CTL_TextBox As String = "TextBox"
    Public Const CTL_MaskedTextBox As String = "MaskedTextBox"
    Public Const CTL_ComboBox As String = "ComboBox"
    Public Const CTL_Combo職員情報 As String = "Combo職員情報"
    Public Const CTL_Combo利用者情報 As String = "Combo利用者情報"
    Public Const CTL_Combo事業所情報 As String = "Combo事業所情報"
    Public Const CTL_Combo保険者情報 As String = "Combo保険者情報"
    Public Const CTL_Combo保険外サービス As String = "Combo保険外サービス"
    Public Const CTL_MyHistoryCombo As String = "MyHistoryCombo"
    Public Const CTL_MyDate As String = "MyDate"
    Public Const CTL_MyTime As String = "MyTime"
    Public Const CTL_MyCalendar As String = "MyCalendar"
    Public Const CTL_MyTel As String = "MyTel"
    Public Const CTL_MyYubin As String = "MyYubin"
    Public Const CTL_Button As String = "Button"
    Public Const CTL_MyButton As String = "MyButton"
    Public Const CTL_TransTextBox As String = "TransTextBox"
    Public Const CTL_MyToggleList As String = "MyToggleList"
    Public Const CTL_My家族図_画面用 As String = "My家族図_画面用"
    Public Const CTL_MyNumeric As String = "MyNumeric"
    Public Const CTL_TrackBar As String = "TrackBar"
#End Region

#Region " 【総合】請求関連 (130714)"

    'ISDN伝送へデータを送信する場合のフォルダ名
    Public Const 請求CSV_フォルダ名 As String = "請求temp"
    '介護給付費請求管理票(K)
    Public Const 請求CSV_給付管理票Prefix As String = "K"
    '介護給付費明細書(H)
    Public Const 請求CSV_明細書Prefix As String = "H"

    ''' <summary>
    ''' The folder path has no leading backslash, so joining it with the drive, for example with
    ''' Path.Combine, gives C:\kaigo\Kaigo_d\DataSend.
    ''' </summary>
    Public Const 請求CSV_伝送ドライブ As String = "C:\kaigo"
    Public Const 請求CSV_伝送フォルダ As String = "Kaigo_d\DataSend"  'FSP用
    'ISDN伝送(J)
    Public Const 請求CSV_伝送フォルダPrefix_ISDN伝送 As String = "J"
    'インターネット伝送(KJ)
    Public Const 請求CSV_伝送フォルダPrefix_インターネット伝送 As String = "KJ"

#End Region

#Region "サービス種類"
    Public Const サービス種類_居住者 As Integer = 9
#End Region

#Region "外出外泊"
    ''' <summary>
    ''' The label ends with a full-width colon, which is part of the value.
    ''' </summary>
    Public Const 外出外泊_外泊中 As String = "[外泊中]："
    ''' <summary>
    ''' Color cannot be a Const, so a function supplies it. FromArgb with three arguments sets alpha
    ''' to 255, so the color is fully opaque.
    ''' </summary>
    Public Function 外出外泊_外泊中_文字色() As Color
        Return Color.FromArgb(85, 85, 192)
    End Function
#End Region

#Region "メニュー"

    ''' <summary>
    ''' VB date literals are written month/day/year, so the first number in these literals is the
    ''' month.
    ''' </summary>
    Public Const Const制度改正_開始日 As Date = #4/1/2012#

    Public Const Const制度改正_最終期限日 As Date = #4/30/2017#

#End Region

    Public Const 課金名称_有料サービス As String = "有料サービス"
    Public Const 課金名称_居住サービス As String = "居住サービス"
    Public Const 課金名称_ケア記録検索用 As String = "居住・有料サービス"

    ''' <summary>
    ''' Returns 有料サービス when either mode flag is True, and 居住サービス only when both flags are False.
    ''' </summary>
    Public Function Get居住サービス_名称() As String
        If Is居宅支援モード OrElse Isサービス提供モード Then
            Return 課金名称_有料サービス
        Else
            Return 課金名称_居住サービス
        End If
    End Function

    ''' <summary>
    ''' When both mode flags are False, the result is "続けて居住サービスを登録".
    ''' </summary>
    Public Function Get課金記録_ケア記録でのボタン名称() As String
        Return "続けて" & Get居住サービス_名称() & "を登録"
    End Function

    Public Const MAX_DATE As Date = #12/31/2099#

    ''' <summary>
    ''' A date literal with only a time gets the date part of year 1, so this value equals
    ''' Date.MinValue, the default of a Date variable.
    ''' </summary>
    Public Const NULL_DATE As Date = #12:00:00 AM#


End Module
