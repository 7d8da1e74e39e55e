' Declares the controls of a Windows Forms dialog and the fields that hold its working state.
' Dispose releases the container of components before handing off to the base form. The WithEvents
' controls are mainly radio buttons, check boxes, text boxes and labels inside group boxes, plus
' MyDate, MyTime and MyHistoryCombo controls. Public fields let code holding the dialog instance
' set or read its mode, target and user key directly. Protected and Private fields, together with
' two text-layout constants, keep state that only this class and classes derived from it can
' reach.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlg療養費明細書情報
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose still runs even if disposing the components
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed objects are
            ' left alone. components is Nothing whenever the form holds no container-owned
            ' components, which is why the check is needed.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose releases the window handle and disposes the child controls, so
            ' the controls declared below do not need disposing one by one.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txt心身の状態 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rdo特別地域訪問看護加算_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo特別地域訪問看護加算_0 As System.Windows.Forms.RadioButton
    Friend WithEvents textbox999 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdo職務上の事由_3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo職務上の事由_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo職務上の事由_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo職務上の事由_0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt主たる傷病名_別途 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chk真皮を超える褥瘡の状態_３ As System.Windows.Forms.CheckBox
    Friend WithEvents chk気管カニューレ使用の状態_２ As System.Windows.Forms.CheckBox
    Friend WithEvents chk人工呼吸器使用の状態_１ As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents MyD訪問終了年月日 As MyDate
    Friend WithEvents MyD訪問開始年月日 As MyDate
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents MyT訪問終了時刻 As MyTime
    Friend WithEvents grp訪問終了の状況 As System.Windows.Forms.GroupBox
    Friend WithEvents btnクリア_訪問終了の状況 As System.Windows.Forms.Button
    Friend WithEvents rdo訪問終了の状況_5 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo訪問終了の状況_4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo訪問終了の状況_3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo訪問終了の状況_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo訪問終了の状況_1 As System.Windows.Forms.RadioButton
    Friend WithEvents txt訪問終了の状況_その他 As System.Windows.Forms.TextBox
    Friend WithEvents chk特記事項６_支援 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特記事項５_介 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特記事項４_特地 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特記事項３_従 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特記事項２_他２ As System.Windows.Forms.CheckBox
    Friend WithEvents chk特記事項１_他１ As System.Windows.Forms.CheckBox
    Friend WithEvents txt特記事項４_特地_利用者の住所 As System.Windows.Forms.TextBox
    Friend WithEvents txt特記事項２_他２_所在地及び名称 As System.Windows.Forms.TextBox
    Friend WithEvents txt特記事項１_他１_所在地及び名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MyD主治医への直近報告年月日 As MyDate
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chk特記_21高半 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特記_20二割 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特記_19低所 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特記_18一般 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特記_17上位 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特記_16長２ As System.Windows.Forms.CheckBox
    Friend WithEvents chk特記_10第三 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特記_04後保 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特記_02長 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特記_01公 As System.Windows.Forms.CheckBox
    Friend WithEvents hist主たる傷病名３ As MyHistoryCombo
    Friend WithEvents hist主たる傷病名２ As MyHistoryCombo
    Friend WithEvents hist主たる傷病名１ As MyHistoryCombo
    Friend WithEvents lbl特地１ As System.Windows.Forms.Label
    Friend WithEvents txt特記事項４_特地_片道時間 As System.Windows.Forms.TextBox
    Friend WithEvents lbl特地２ As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者名 As System.Windows.Forms.Label
    Friend WithEvents btn住所取得 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txt負担金額_公費分 As System.Windows.Forms.TextBox
    Friend WithEvents txt負担金額_一部負担金 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MyD特別指示２_終了 As MyDate
    Friend WithEvents MyD特別指示２_開始 As MyDate
    Friend WithEvents MyD特別指示１_終了 As MyDate
    Friend WithEvents MyD特別指示１_開始 As MyDate
    Friend WithEvents MyD指示期間_終了 As MyDate
    Friend WithEvents MyD指示期間_開始 As MyDate
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents MyD指示期間2_終了 As MyDate
    Friend WithEvents MyD指示期間2_開始 As MyDate
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tbl指示期間 As System.Windows.Forms.TableLayoutPanel

#Region "メンバ変数"
    ''' <summary>
    ''' Being Public, these fields can be set or read by any code that holds the dialog instance,
    ''' with no property logic or validation in between.
    ''' </summary>
    Public isupdate As Boolean
    Public d対象年月 As Integer
    Public dSelected利用者Key As String

    '計画書・実績のモードのいずれか
    Public dIs実績 As Boolean
    ''' <summary>
    ''' The mode is kept in two separate Booleans, so code has to test each flag on its own. Both
    ''' start as False until something assigns them.
    ''' </summary>
    Public dIsプラン As Boolean

    '指示書期間のチェックメソッド
    Public Is指示書期間チェック As Is指示書期間チェックFunc
    Public doneクリアボタン押下 As Boolean
    ''' <summary>
    ''' The array is Nothing until it is assigned, so code has to assign it before indexing or
    ''' looping over it.
    ''' </summary>
    Public 基準告示2の1厚生労働大臣の定める疾病() As String
    ''' <summary>
    ''' Dim at class level declares a Private field, so only this class, across all of its partial
    ''' parts, can reach it. The list is Nothing until it is created.
    ''' </summary>
    Dim 疾病s As List(Of String)

    ''' <summary>
    ''' Protected makes these fields visible to derived forms as well as to this class. The list
    ''' starts as Nothing and the flag starts as False.
    ''' </summary>
    Protected 新規登録用傷病リスト As List(Of String)
    Protected flg疾病s As Boolean
    '202011改正改修 現在処理中の利用者の職務上の事由で選択されている理由を保持プロパティを呼ぶ　例mInt職務上の理由 = 1
    Private mInt職務上の理由 As Integer

    'memo : 一行の文字数
    Protected Const wInt一行の文字数 As Integer = 40

    'memo : 許可する行数
    Protected Const wInt許可する行数 As Integer = 7
    'memo : キー押下時に選択範囲があるか判断するための文字列
    Private mKeyDownイベント発生時の範囲選択の文字列 As String
    'memo : 範囲選択を実行中であることを知らせるフラグプロパティ
    Private Shared mIs文字削除中 As Boolean
#End Region

End Class
