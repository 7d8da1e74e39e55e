' Holds the shared state of the schedule screen's controller class: the attached client form, the
' dynamically added drawing and drag controls, the figure labels for the provision view, cached
' data and the various show-once message flags. The read-only properties all read from the form's
' 対象年月 combo: they fetch the selected item, turn it into the first day of its month, or report
' that nothing usable is selected. pEdit_Selected_Cmb対象年月 builds a combo item from a monthly
' record with its state temporarily cleared. The mode properties delegate to fc or to the runtime
' type of the instance.
Option Strict Off
Option Explicit On

Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本


#Region "メンバー変数"

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in other parts of this partial class can bind to
    ''' the form's events.
    ''' </summary>
    Private WithEvents クライアントForm As f予定管理_スケジュール_画面

    Private mIs限度額超過警告メッセージ一回のみ表示 As Boolean

#End Region


#Region "追加した画面部品の制御"

    Private WithEvents pic月間ビュー_青い横線_上段 As System.Windows.Forms.PictureBox
    Private WithEvents pic月間ビュー_青い横線_下段 As System.Windows.Forms.PictureBox
    Private WithEvents pic月間ビュー_青い横線_短期系と福祉用具の境界 As System.Windows.Forms.PictureBox
    Private WithEvents pic月間ビュー_青い縦線 As System.Windows.Forms.PictureBox
    Private WithEvents btnドラッグ中サービス種類 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Pointer position where a service-type drag began, used together with mIsDragInView to follow
    ''' the drag.
    ''' </summary>
    Private mDragSyuruiStartXY As Point

    Private mIsDragInView As Boolean

#End Region


    Private m担当者コンボ As ComboBox

    Private m優先ボタン_List() As MyButton

    Private m制限給付ボタン_List() As MyButton

    Private m実施チェックボックス_List() As CheckBox


    '画面の「隠れているコマンドボタン」を表示している左からインデックス番号
    Private mViewLeft As Integer
    '画面の「隠れているコマンドボタン」を表示している上からインデックス番号
    Private mViewTop As Integer

    '種類ボタンのホントのキャプション
    Private mSyuruiCaption As String

    '同名の予防と介護、および特定診療費と、特別診療費のタグは、保存キャプションに+1、-1数字が付く
    'キャプションに対する内部キャプションを持ちます
    Private mSaveCaption As String

    Private mSyuruiFocusNo As Integer
    Private mSyuruiFaceColor As Color
    Private mIsDrag中の小規模多機能_宿泊スケジュール As Boolean
    Private m小規模多機能サービス種別 As en.小規模多機能サービス種別
    Private mIsDrag中の医療訪問看護_スケジュール As Boolean
    Private mIs期間の重複チェック済み As Boolean


    Public Const DB_TBL_NAME As String = "T_予定管理_月単位情報"


    Private mData As cデータ_プラン_メイン

    Private mサービス種類ボタンList() As MyButton

    Private mサービス種類LabelList() As Label

    'キャンセル後の後処理
    Private m吹き出しキャンセル後の処理 As en.定義_吹き出しキャンセル後の処理
    Private m吹き出し表示用データ As c表示用スケジュール_共通
    Private mIs提供票形式で右クリックによる吹き出し表示 As Boolean

    'スケジュールのView表示形式(週 or 月)


    Private mIs開始時_1回のみ As Boolean
    Private mIs前月からの複写直後でUpdateをTrueにする As Boolean

    '予定管理での状態の遷移
    Private mプラン状態の遷移 As en.プラン状態の遷移

    'プランの確定ボタンの確定方法


    '年月変更コンボの選択アイテム保持用


    Private ReadOnly Property propSelected_Cmb対象年月 As cComboData
        Get
            ' Guards the window before a client form is attached, so callers get Nothing instead
            ' of an exception.
            If クライアントForm Is Nothing Then Return Nothing

            ' TryCast yields Nothing when there is no selection or the item is not a cComboData,
            ' so callers only need one null check.
            Return TryCast(クライアントForm.cmb対象年月.SelectedItem, cComboData)

        End Get
    End Property

    Private ReadOnly Property propSelected_対象年月_年月日 As Date
        Get
            Dim xCombo As cComboData = propSelected_Cmb対象年月
            ' Returning Nothing from a Date property gives the default Date value, not a null, so
            ' callers cannot tell this case from a real date.
            If xCombo Is Nothing Then Return Nothing

            ' Takes the first eight characters of the display text, appends "1日" and parses the
            ' result with CDate, so the value is always day 1 of the selected month.
            Return CDate(Mid(xCombo.表示テキスト情報(0).表示テキスト, 1, 8) & "1日")

        End Get
    End Property

    Private ReadOnly Property propSelected_対象年月_なし As Boolean
        Get
            Dim xCombo As cComboData = propSelected_Cmb対象年月

            If xCombo Is Nothing Then
                Return True
            Else
                ' An item counts as "none" when its internal key is empty or its display text
                ' contains "なし".
                Return (("" = xCombo.内部キー) OrElse InStr(xCombo.表示テキスト情報(0).表示テキスト, "なし") > 0)
            End If
        End Get
    End Property

    Private Function pEdit_Selected_Cmb対象年月(ByVal mainData As c請求_月単位情報,
                                                ByVal i状態 As String) As cComboData

        ' Saves the record's current state so that building the combo does not leave the record
        ' changed.
        Dim x本来の行情報 As String = mainData.XX_状態
        ' Only an empty i状態 clears the state; any other value builds the combo with the record's
        ' own state.
        If "" = i状態 Then mainData.XX_状態 = ""

        Dim xReturn As cComboData = mainData.MakeCombo行情報()

        ' Restores the saved state before returning, so the record passed in ends with the state
        ' it had on entry.
        mainData.XX_状態 = x本来の行情報

        Return xReturn
    End Function


    Private objChk請求対象外 As CheckBox

    '更新日の保持
    Private m更新日_チェック用Mem日付 As Date
    Private m更新日_チェック用DB日付 As Date


    Private mChk実回数を表示 As CheckBox


    '以降　提供票ビューでの単位数の表示コントロール
    '----単位数情報のコントロール　2020/04--
    Private mGrp提供票View_単位数情報 As GroupBox
    Private mLbl単位数情報_予定または実績分_見出し As Label
    Private mLbl単位数情報_予定または実績分_数値 As Label
    Private mLbl単位数情報_限度対象外_見出し As Label
    Private mLbl単位数情報_限度対象外_数値 As Label
    Private mLbl単位数情報_限度内_見出し As Label
    Private mLbl単位数情報_限度内_数値 As Label
    Private mLbl単位数情報_支給限度単位数_見出し As Label
    Private mLbl単位数情報_支給限度単位数_数値 As Label
    Private mLbl単位数情報_超過分_見出し As Label
    Private mLbl単位数情報_超過分_数値 As Label

    '----負担額の情報コントロール　2020/04--
    Private mGrp提供票View_負担額情報 As GroupBox
    Private mLbl負担額情報_保険負担額_見出し As Label
    Private mLbl負担額情報_保険負担額_金額 As Label
    Private mLbl負担額情報_公費負担額_見出し As Label
    Private mLbl負担額情報_公費負担額_金額 As Label
    Private mLbl負担額情報_利用者負担額_見出し As Label
    Private mLbl負担額情報_利用者負担額_数値 As Label

    '----ショート日数情報　2020/04--
    Private mGrp提供票View_ショート日数 As GroupBox
    Private mLblショート日数_前月末連続利用分_見出し As Label
    Private mLblショート日数_前月末連続利用分_数値 As Label
    Private mLblショート日数_当月初連続利用分_見出し As Label
    Private mLblショート日数_当月初連続利用分_数値 As Label
    Private mLblショート日数_継続利用分_見出し As Label
    Private mLblショート日数_継続利用分_数値 As Label


    Private m別表_明細行と合計行リスト As List(Of c請求_基本)
    Private mサービス種類別単位数リスト() As Integer
    Private m事業所別_表示用単位数リスト() As c表示用_事業所別単位数

    Private mIsターミナルケア算定メッセージ表示済み As Boolean

    Private mIs日割警告メッセージ表示済み As Boolean

    'ターミナルケア算定ボタン
    Private objBtnターミナルケア算定 As MyButton



    Private mAdoObj As cAdo


    Private m前回取り込み_FK_利用者 As String
    Private m前回取り込み_対象年月_1日 As Date
    Private m前回取り込み_最終時刻_Str As String
    Private m前回取り込み_最新レコード更新情報_Str As String

    Private m利用者負担額トグル_ボタン As MyComboButton
    Private m利用者負担額トグル_ボタン_提供票ビュー用 As MyComboButton

    Private mIsトグル_ボタン_Clickイベント無視 As Boolean


    ''' <summary>
    ''' Shared, so the flag is common to every instance of the class rather than kept per screen.
    ''' </summary>
    Public Shared IsClass生成済み As Boolean = False

    Private ReadOnly Property Is計画モード() As Boolean
        Get
            Return fc.Is居宅支援モード
        End Get
    End Property

    Private ReadOnly Property Is提供モード() As Boolean
        Get
            Return fc.Isサービス提供モード
        End Get
    End Property


    ''' <summary>
    ''' Always the opposite of Is実績, so each instance is either a plan screen or an actual-results
    ''' screen.
    ''' </summary>
    Public ReadOnly Property Isプラン() As Boolean
        Get
            Return Not Is実績
        End Get
    End Property

    Public ReadOnly Property Is実績() As Boolean
        Get
            ' True when the runtime instance is a c実績管理_スケジュール画面, so one class body serves both
            ' screens and branches on this.
            Return Not (TryCast(Me, c実績管理_スケジュール画面) Is Nothing)

        End Get
    End Property


End Class
