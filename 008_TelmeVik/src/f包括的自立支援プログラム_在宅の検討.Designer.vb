<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f包括的自立支援プログラム_在宅の検討
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.My包括的自立支援プログラムPageButton1 = New TelmeVik.My包括的自立支援プログラムPageButton()
        Me.ttbその他の活動 = New System.Windows.Forms.TextBox()
        Me.chk主介護者 = New System.Windows.Forms.TextBox()
        Me.chk主治医 = New System.Windows.Forms.TextBox()
        Me.chk介護可能時間 = New System.Windows.Forms.TextBox()
        Me.chk介護意欲 = New System.Windows.Forms.TextBox()
        Me.chk介護方法の指導 = New System.Windows.Forms.TextBox()
        Me.chk介護期間_年 = New System.Windows.Forms.TextBox()
        Me.chk介護期間_月 = New System.Windows.Forms.TextBox()
        Me.chk付き合い = New System.Windows.Forms.TextBox()
        Me.chk住宅改修の必要性 = New System.Windows.Forms.TextBox()
        Me.chk住宅環境_家 = New System.Windows.Forms.TextBox()
        Me.chk住宅環境_種類 = New System.Windows.Forms.TextBox()
        Me.chk住宅環境_自室 = New System.Windows.Forms.TextBox()
        Me.chk住居環境_回数 = New System.Windows.Forms.TextBox()
        Me.date作成年月日 = New TelmeVik.MyDate()
        Me.chk健康状態 = New System.Windows.Forms.TextBox()
        Me.chk入院受入先 = New System.Windows.Forms.TextBox()
        Me.ttb利用意思_サービス_その他 = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_介護療養型医療施設 = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_介護老人保健施設 = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_介護老人福祉施設 = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_住宅改修 = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_居宅療養管理指導 = New System.Windows.Forms.CheckBox()
        Me.ttb利用意思_施設_その他 = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_特定施設入所者生活介護 = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_短期入所生活介護 = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_短期入所療養介護 = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_福祉用具貸与 = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_福祉用具購入 = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_訪問リハ = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_訪問介護 = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_訪問入浴介護 = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_訪問看護 = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_認知症対応型共同生活介護 = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_通所リハ = New System.Windows.Forms.CheckBox()
        Me.chk利用意思_通所介護 = New System.Windows.Forms.CheckBox()
        Me.chk副介護者 = New System.Windows.Forms.TextBox()
        Me.chk外出外泊_回 = New System.Windows.Forms.TextBox()
        Me.chk外出外泊_期間 = New System.Windows.Forms.TextBox()
        Me.chk家族間の連絡網 = New System.Windows.Forms.TextBox()
        Me.chk家族関係 = New System.Windows.Forms.TextBox()
        Me.chk就労 = New System.Windows.Forms.TextBox()
        Me.ttb居住地域_サービス_その他 = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_介護療養型医療施設 = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_介護老人保健施設 = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_介護老人福祉施設 = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_住宅改修 = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_居宅療養管理指導 = New System.Windows.Forms.CheckBox()
        Me.ttb居住地域_施設_その他 = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_特定施設入所者生活介護 = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_短期入所生活介護 = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_短期入所療養介護 = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_福祉用具貸与 = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_福祉用具購入 = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_訪問リハ = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_訪問介護 = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_訪問入浴介護 = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_訪問看護 = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_認知症対応型共同生活介護 = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_通所リハ = New System.Windows.Forms.CheckBox()
        Me.chk居住地域_通所介護 = New System.Windows.Forms.CheckBox()
        Me.chk散歩 = New System.Windows.Forms.TextBox()
        Me.ttb特記事項1 = New TelmeVik.TransTextbox()
        Me.ttb特記事項2 = New TelmeVik.TransTextbox()
        Me.ttb特記事項3 = New TelmeVik.TransTextbox()
        Me.ttb特記事項4 = New TelmeVik.TransTextbox()
        Me.ttb特記事項5 = New TelmeVik.TransTextbox()
        Me.ttb特記事項6 = New TelmeVik.TransTextbox()
        Me.chk社会資源の利用方法 = New System.Windows.Forms.TextBox()
        Me.chk社会資源の利用費用 = New System.Windows.Forms.TextBox()
        Me.chk福祉用具の充足度 = New System.Windows.Forms.TextBox()
        Me.chk福祉用具の利用 = New System.Windows.Forms.TextBox()
        Me.chk精神的負担感 = New System.Windows.Forms.TextBox()
        Me.chk経済的負担感 = New System.Windows.Forms.TextBox()
        Me.chk老人クラブの参加 = New System.Windows.Forms.TextBox()
        Me.chk育児 = New System.Windows.Forms.TextBox()
        Me.chk買物 = New System.Windows.Forms.TextBox()
        Me.chk趣味 = New System.Windows.Forms.TextBox()
        Me.chk身体的負担感 = New System.Windows.Forms.TextBox()
        Me.chk面会の頻度_回 = New System.Windows.Forms.TextBox()
        Me.chk面会の頻度_期間 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btn新規, btn保存, btn印刷, btn削除
        '
        Me.btn新規 = New System.Windows.Forms.Button() : Me.btn保存 = New System.Windows.Forms.Button() : Me.btn印刷 = New System.Windows.Forms.Button() : Me.btn削除 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn新規) : Me.Controls.Add(Me.btn保存) : Me.Controls.Add(Me.btn印刷) : Me.Controls.Add(Me.btn削除)
        Me.btn新規.SetBounds(736, 47, 59, 22) : Me.btn新規.Name = "btn新規" : Me.btn新規.Tag = "新規" : Me.btn新規.Text = "新規"
        Me.btn保存.SetBounds(798, 47, 59, 22) : Me.btn保存.Name = "btn保存" : Me.btn保存.Tag = "保存" : Me.btn保存.Text = "保存"
        Me.btn印刷.SetBounds(860, 47, 59, 22) : Me.btn印刷.Name = "btn印刷" : Me.btn印刷.Tag = "印刷" : Me.btn印刷.Text = "印刷"
        Me.btn削除.SetBounds(922, 47, 59, 22) : Me.btn削除.Name = "btn削除" : Me.btn削除.Tag = "削除" : Me.btn削除.Text = "削除"
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        '
        'cmbアセスメント作成日
        '
        Me.Controls.Add(Me.cmbアセスメント作成日)
        Me.cmbアセスメント作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbアセスメント作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmbアセスメント作成日.Name = "cmbアセスメント作成日"
        Me.cmbアセスメント作成日.Size = New System.Drawing.Size(145, 20)
        '
        'My包括的自立支援プログラムPageButton1
        '
        Me.Controls.Add(Me.My包括的自立支援プログラムPageButton1)
        Me.My包括的自立支援プログラムPageButton1.Location = New System.Drawing.Point(29, 103)
        Me.My包括的自立支援プログラムPageButton1.Name = "My包括的自立支援プログラムPageButton1"
        Me.My包括的自立支援プログラムPageButton1.Size = New System.Drawing.Size(900, 42)
        '
        'ttbその他の活動
        '
        Me.Controls.Add(Me.ttbその他の活動)
        Me.ttbその他の活動.Location = New System.Drawing.Point(835, 948)
        Me.ttbその他の活動.Name = "ttbその他の活動"
        Me.ttbその他の活動.Size = New System.Drawing.Size(110, 19)
        Me.ttbその他の活動.Tag = "その他の活動,varchar"
        '
        'chk主介護者
        '
        Me.Controls.Add(Me.chk主介護者)
        Me.chk主介護者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk主介護者.Location = New System.Drawing.Point(205, 170)
        Me.chk主介護者.Name = "chk主介護者"
        Me.chk主介護者.Size = New System.Drawing.Size(110, 19)
        Me.chk主介護者.Tag = "主介護者,varchar"
        '
        'chk主治医
        '
        Me.Controls.Add(Me.chk主治医)
        Me.chk主治医.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk主治医.Location = New System.Drawing.Point(205, 1070)
        Me.chk主治医.Name = "chk主治医"
        Me.chk主治医.Size = New System.Drawing.Size(110, 19)
        Me.chk主治医.Tag = "主治医,varchar"
        '
        'chk介護可能時間
        '
        Me.Controls.Add(Me.chk介護可能時間)
        Me.chk介護可能時間.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk介護可能時間.Location = New System.Drawing.Point(520, 194)
        Me.chk介護可能時間.Name = "chk介護可能時間"
        Me.chk介護可能時間.Size = New System.Drawing.Size(110, 19)
        Me.chk介護可能時間.Tag = "介護可能時間,varchar"
        '
        'chk介護意欲
        '
        Me.Controls.Add(Me.chk介護意欲)
        Me.chk介護意欲.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk介護意欲.Location = New System.Drawing.Point(520, 170)
        Me.chk介護意欲.Name = "chk介護意欲"
        Me.chk介護意欲.Size = New System.Drawing.Size(110, 19)
        Me.chk介護意欲.Tag = "介護意欲,varchar"
        '
        'chk介護方法の指導
        '
        Me.Controls.Add(Me.chk介護方法の指導)
        Me.chk介護方法の指導.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk介護方法の指導.Location = New System.Drawing.Point(265, 1192)
        Me.chk介護方法の指導.Name = "chk介護方法の指導"
        Me.chk介護方法の指導.Size = New System.Drawing.Size(110, 19)
        Me.chk介護方法の指導.Tag = "介護方法の指導,varchar"
        '
        'chk介護期間_年
        '
        Me.Controls.Add(Me.chk介護期間_年)
        Me.chk介護期間_年.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk介護期間_年.Location = New System.Drawing.Point(205, 242)
        Me.chk介護期間_年.Name = "chk介護期間_年"
        Me.chk介護期間_年.Size = New System.Drawing.Size(110, 19)
        Me.chk介護期間_年.Tag = "介護期間_年,varchar"
        '
        'chk介護期間_月
        '
        Me.Controls.Add(Me.chk介護期間_月)
        Me.chk介護期間_月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk介護期間_月.Location = New System.Drawing.Point(520, 242)
        Me.chk介護期間_月.Name = "chk介護期間_月"
        Me.chk介護期間_月.Size = New System.Drawing.Size(110, 19)
        Me.chk介護期間_月.Tag = "介護期間_月,varchar"
        '
        'chk付き合い
        '
        Me.Controls.Add(Me.chk付き合い)
        Me.chk付き合い.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk付き合い.Location = New System.Drawing.Point(835, 924)
        Me.chk付き合い.Name = "chk付き合い"
        Me.chk付き合い.Size = New System.Drawing.Size(110, 19)
        Me.chk付き合い.Tag = "付き合い,varchar"
        '
        'chk住宅改修の必要性
        '
        Me.Controls.Add(Me.chk住宅改修の必要性)
        Me.chk住宅改修の必要性.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk住宅改修の必要性.Location = New System.Drawing.Point(835, 412)
        Me.chk住宅改修の必要性.Name = "chk住宅改修の必要性"
        Me.chk住宅改修の必要性.Size = New System.Drawing.Size(110, 19)
        Me.chk住宅改修の必要性.Tag = "住宅改修の必要性,varchar"
        '
        'chk住宅環境_家
        '
        Me.Controls.Add(Me.chk住宅環境_家)
        Me.chk住宅環境_家.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk住宅環境_家.Location = New System.Drawing.Point(205, 436)
        Me.chk住宅環境_家.Name = "chk住宅環境_家"
        Me.chk住宅環境_家.Size = New System.Drawing.Size(110, 19)
        Me.chk住宅環境_家.Tag = "住宅環境_家,varchar"
        '
        'chk住宅環境_種類
        '
        Me.Controls.Add(Me.chk住宅環境_種類)
        Me.chk住宅環境_種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk住宅環境_種類.Location = New System.Drawing.Point(835, 436)
        Me.chk住宅環境_種類.Name = "chk住宅環境_種類"
        Me.chk住宅環境_種類.Size = New System.Drawing.Size(110, 19)
        Me.chk住宅環境_種類.Tag = "住宅環境_種類,varchar"
        '
        'chk住宅環境_自室
        '
        Me.Controls.Add(Me.chk住宅環境_自室)
        Me.chk住宅環境_自室.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk住宅環境_自室.Location = New System.Drawing.Point(520, 436)
        Me.chk住宅環境_自室.Name = "chk住宅環境_自室"
        Me.chk住宅環境_自室.Size = New System.Drawing.Size(110, 19)
        Me.chk住宅環境_自室.Tag = "住宅環境_自室,varchar"
        '
        'chk住居環境_回数
        '
        Me.Controls.Add(Me.chk住居環境_回数)
        Me.chk住居環境_回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk住居環境_回数.Location = New System.Drawing.Point(205, 460)
        Me.chk住居環境_回数.Name = "chk住居環境_回数"
        Me.chk住居環境_回数.Size = New System.Drawing.Size(110, 19)
        Me.chk住居環境_回数.Tag = "住居環境_回数,varchar"
        '
        'date作成年月日
        '
        Me.Controls.Add(Me.date作成年月日)
        Me.date作成年月日.Location = New System.Drawing.Point(835, 148)
        Me.date作成年月日.Name = "date作成年月日"
        Me.date作成年月日.Size = New System.Drawing.Size(125, 19)
        Me.date作成年月日.Tag = "作成年月日,datetime"
        '
        '
        '
        'chk健康状態
        '
        Me.Controls.Add(Me.chk健康状態)
        Me.chk健康状態.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk健康状態.Location = New System.Drawing.Point(835, 170)
        Me.chk健康状態.Name = "chk健康状態"
        Me.chk健康状態.Size = New System.Drawing.Size(110, 19)
        Me.chk健康状態.Tag = "健康状態,varchar"
        '
        'chk入院受入先
        '
        Me.Controls.Add(Me.chk入院受入先)
        Me.chk入院受入先.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk入院受入先.Location = New System.Drawing.Point(835, 1070)
        Me.chk入院受入先.Name = "chk入院受入先"
        Me.chk入院受入先.Size = New System.Drawing.Size(110, 19)
        Me.chk入院受入先.Tag = "入院受入先,varchar"
        '
        'ttb利用意思_サービス_その他
        '
        Me.Controls.Add(Me.ttb利用意思_サービス_その他)
        Me.ttb利用意思_サービス_その他.Location = New System.Drawing.Point(820, 740)
        Me.ttb利用意思_サービス_その他.Name = "ttb利用意思_サービス_その他"
        Me.ttb利用意思_サービス_その他.Size = New System.Drawing.Size(90, 18)
        Me.ttb利用意思_サービス_その他.Tag = "利用意思_サービス_その他,varchar"
        Me.ttb利用意思_サービス_その他.Text = "意思あり"
        '
        'chk利用意思_介護療養型医療施設
        '
        Me.Controls.Add(Me.chk利用意思_介護療養型医療施設)
        Me.chk利用意思_介護療養型医療施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_介護療養型医療施設.AutoSize = True
        Me.chk利用意思_介護療養型医療施設.Location = New System.Drawing.Point(340, 780)
        Me.chk利用意思_介護療養型医療施設.Name = "chk利用意思_介護療養型医療施設"
        Me.chk利用意思_介護療養型医療施設.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_介護療養型医療施設.Tag = "利用意思_介護療養型医療施設,varchar"
        Me.chk利用意思_介護療養型医療施設.Text = "意思あり"
        '
        'chk利用意思_介護老人保健施設
        '
        Me.Controls.Add(Me.chk利用意思_介護老人保健施設)
        Me.chk利用意思_介護老人保健施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_介護老人保健施設.AutoSize = True
        Me.chk利用意思_介護老人保健施設.Location = New System.Drawing.Point(340, 760)
        Me.chk利用意思_介護老人保健施設.Name = "chk利用意思_介護老人保健施設"
        Me.chk利用意思_介護老人保健施設.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_介護老人保健施設.Tag = "利用意思_介護老人保健施設,varchar"
        Me.chk利用意思_介護老人保健施設.Text = "意思あり"
        '
        'chk利用意思_介護老人福祉施設
        '
        Me.Controls.Add(Me.chk利用意思_介護老人福祉施設)
        Me.chk利用意思_介護老人福祉施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_介護老人福祉施設.AutoSize = True
        Me.chk利用意思_介護老人福祉施設.Location = New System.Drawing.Point(340, 740)
        Me.chk利用意思_介護老人福祉施設.Name = "chk利用意思_介護老人福祉施設"
        Me.chk利用意思_介護老人福祉施設.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_介護老人福祉施設.Tag = "利用意思_介護老人福祉施設,varchar"
        Me.chk利用意思_介護老人福祉施設.Text = "意思あり"
        '
        'chk利用意思_住宅改修
        '
        Me.Controls.Add(Me.chk利用意思_住宅改修)
        Me.chk利用意思_住宅改修.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_住宅改修.AutoSize = True
        Me.chk利用意思_住宅改修.Location = New System.Drawing.Point(820, 720)
        Me.chk利用意思_住宅改修.Name = "chk利用意思_住宅改修"
        Me.chk利用意思_住宅改修.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_住宅改修.Tag = "利用意思_住宅改修,varchar"
        Me.chk利用意思_住宅改修.Text = "意思あり"
        '
        'chk利用意思_居宅療養管理指導
        '
        Me.Controls.Add(Me.chk利用意思_居宅療養管理指導)
        Me.chk利用意思_居宅療養管理指導.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_居宅療養管理指導.AutoSize = True
        Me.chk利用意思_居宅療養管理指導.Location = New System.Drawing.Point(340, 680)
        Me.chk利用意思_居宅療養管理指導.Name = "chk利用意思_居宅療養管理指導"
        Me.chk利用意思_居宅療養管理指導.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_居宅療養管理指導.Tag = "利用意思_居宅療養管理指導,varchar"
        Me.chk利用意思_居宅療養管理指導.Text = "意思あり"
        '
        'ttb利用意思_施設_その他
        '
        Me.Controls.Add(Me.ttb利用意思_施設_その他)
        Me.ttb利用意思_施設_その他.Location = New System.Drawing.Point(340, 800)
        Me.ttb利用意思_施設_その他.Name = "ttb利用意思_施設_その他"
        Me.ttb利用意思_施設_その他.Size = New System.Drawing.Size(90, 18)
        Me.ttb利用意思_施設_その他.Tag = "利用意思_施設_その他,varchar"
        Me.ttb利用意思_施設_その他.Text = "意思あり"
        '
        'chk利用意思_特定施設入所者生活介護
        '
        Me.Controls.Add(Me.chk利用意思_特定施設入所者生活介護)
        Me.chk利用意思_特定施設入所者生活介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_特定施設入所者生活介護.AutoSize = True
        Me.chk利用意思_特定施設入所者生活介護.Location = New System.Drawing.Point(820, 680)
        Me.chk利用意思_特定施設入所者生活介護.Name = "chk利用意思_特定施設入所者生活介護"
        Me.chk利用意思_特定施設入所者生活介護.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_特定施設入所者生活介護.Tag = "利用意思_特定施設入所者生活介護,varchar"
        Me.chk利用意思_特定施設入所者生活介護.Text = "意思あり"
        '
        'chk利用意思_短期入所生活介護
        '
        Me.Controls.Add(Me.chk利用意思_短期入所生活介護)
        Me.chk利用意思_短期入所生活介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_短期入所生活介護.AutoSize = True
        Me.chk利用意思_短期入所生活介護.Location = New System.Drawing.Point(820, 620)
        Me.chk利用意思_短期入所生活介護.Name = "chk利用意思_短期入所生活介護"
        Me.chk利用意思_短期入所生活介護.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_短期入所生活介護.Tag = "利用意思_短期入所生活介護,varchar"
        Me.chk利用意思_短期入所生活介護.Text = "意思あり"
        '
        'chk利用意思_短期入所療養介護
        '
        Me.Controls.Add(Me.chk利用意思_短期入所療養介護)
        Me.chk利用意思_短期入所療養介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_短期入所療養介護.AutoSize = True
        Me.chk利用意思_短期入所療養介護.Location = New System.Drawing.Point(820, 640)
        Me.chk利用意思_短期入所療養介護.Name = "chk利用意思_短期入所療養介護"
        Me.chk利用意思_短期入所療養介護.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_短期入所療養介護.Tag = "利用意思_短期入所療養介護,varchar"
        Me.chk利用意思_短期入所療養介護.Text = "意思あり"
        '
        'chk利用意思_福祉用具貸与
        '
        Me.Controls.Add(Me.chk利用意思_福祉用具貸与)
        Me.chk利用意思_福祉用具貸与.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_福祉用具貸与.AutoSize = True
        Me.chk利用意思_福祉用具貸与.Location = New System.Drawing.Point(820, 600)
        Me.chk利用意思_福祉用具貸与.Name = "chk利用意思_福祉用具貸与"
        Me.chk利用意思_福祉用具貸与.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_福祉用具貸与.Tag = "利用意思_福祉用具貸与,varchar"
        Me.chk利用意思_福祉用具貸与.Text = "意思あり"
        '
        'chk利用意思_福祉用具購入
        '
        Me.Controls.Add(Me.chk利用意思_福祉用具購入)
        Me.chk利用意思_福祉用具購入.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_福祉用具購入.AutoSize = True
        Me.chk利用意思_福祉用具購入.Location = New System.Drawing.Point(820, 700)
        Me.chk利用意思_福祉用具購入.Name = "chk利用意思_福祉用具購入"
        Me.chk利用意思_福祉用具購入.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_福祉用具購入.Tag = "利用意思_福祉用具購入,varchar"
        Me.chk利用意思_福祉用具購入.Text = "意思あり"
        '
        'chk利用意思_訪問リハ
        '
        Me.Controls.Add(Me.chk利用意思_訪問リハ)
        Me.chk利用意思_訪問リハ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_訪問リハ.AutoSize = True
        Me.chk利用意思_訪問リハ.Location = New System.Drawing.Point(340, 660)
        Me.chk利用意思_訪問リハ.Name = "chk利用意思_訪問リハ"
        Me.chk利用意思_訪問リハ.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_訪問リハ.Tag = "利用意思_訪問リハ,varchar"
        Me.chk利用意思_訪問リハ.Text = "意思あり"
        '
        'chk利用意思_訪問介護
        '
        Me.Controls.Add(Me.chk利用意思_訪問介護)
        Me.chk利用意思_訪問介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_訪問介護.AutoSize = True
        Me.chk利用意思_訪問介護.Location = New System.Drawing.Point(340, 600)
        Me.chk利用意思_訪問介護.Name = "chk利用意思_訪問介護"
        Me.chk利用意思_訪問介護.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_訪問介護.Tag = "利用意思_訪問介護,varchar"
        Me.chk利用意思_訪問介護.Text = "意思あり"
        '
        'chk利用意思_訪問入浴介護
        '
        Me.Controls.Add(Me.chk利用意思_訪問入浴介護)
        Me.chk利用意思_訪問入浴介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_訪問入浴介護.AutoSize = True
        Me.chk利用意思_訪問入浴介護.Location = New System.Drawing.Point(340, 620)
        Me.chk利用意思_訪問入浴介護.Name = "chk利用意思_訪問入浴介護"
        Me.chk利用意思_訪問入浴介護.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_訪問入浴介護.Tag = "利用意思_訪問入浴介護,varchar"
        Me.chk利用意思_訪問入浴介護.Text = "意思あり"
        '
        'chk利用意思_訪問看護
        '
        Me.Controls.Add(Me.chk利用意思_訪問看護)
        Me.chk利用意思_訪問看護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_訪問看護.AutoSize = True
        Me.chk利用意思_訪問看護.Location = New System.Drawing.Point(340, 640)
        Me.chk利用意思_訪問看護.Name = "chk利用意思_訪問看護"
        Me.chk利用意思_訪問看護.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_訪問看護.Tag = "利用意思_訪問看護,varchar"
        Me.chk利用意思_訪問看護.Text = "意思あり"
        '
        'chk利用意思_認知症対応型共同生活介護
        '
        Me.Controls.Add(Me.chk利用意思_認知症対応型共同生活介護)
        Me.chk利用意思_認知症対応型共同生活介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_認知症対応型共同生活介護.AutoSize = True
        Me.chk利用意思_認知症対応型共同生活介護.Location = New System.Drawing.Point(820, 660)
        Me.chk利用意思_認知症対応型共同生活介護.Name = "chk利用意思_認知症対応型共同生活介護"
        Me.chk利用意思_認知症対応型共同生活介護.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_認知症対応型共同生活介護.Tag = "利用意思_認知症対応型共同生活介護,varchar"
        Me.chk利用意思_認知症対応型共同生活介護.Text = "意思あり"
        '
        'chk利用意思_通所リハ
        '
        Me.Controls.Add(Me.chk利用意思_通所リハ)
        Me.chk利用意思_通所リハ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_通所リハ.AutoSize = True
        Me.chk利用意思_通所リハ.Location = New System.Drawing.Point(340, 720)
        Me.chk利用意思_通所リハ.Name = "chk利用意思_通所リハ"
        Me.chk利用意思_通所リハ.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_通所リハ.Tag = "利用意思_通所リハ,varchar"
        Me.chk利用意思_通所リハ.Text = "意思あり"
        '
        'chk利用意思_通所介護
        '
        Me.Controls.Add(Me.chk利用意思_通所介護)
        Me.chk利用意思_通所介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_通所介護.AutoSize = True
        Me.chk利用意思_通所介護.Location = New System.Drawing.Point(340, 700)
        Me.chk利用意思_通所介護.Name = "chk利用意思_通所介護"
        Me.chk利用意思_通所介護.Size = New System.Drawing.Size(90, 18)
        Me.chk利用意思_通所介護.Tag = "利用意思_通所介護,varchar"
        Me.chk利用意思_通所介護.Text = "意思あり"
        '
        'chk副介護者
        '
        Me.Controls.Add(Me.chk副介護者)
        Me.chk副介護者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk副介護者.Location = New System.Drawing.Point(835, 218)
        Me.chk副介護者.Name = "chk副介護者"
        Me.chk副介護者.Size = New System.Drawing.Size(110, 19)
        Me.chk副介護者.Tag = "副介護者,varchar"
        '
        'chk外出外泊_回
        '
        Me.Controls.Add(Me.chk外出外泊_回)
        Me.chk外出外泊_回.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk外出外泊_回.Location = New System.Drawing.Point(205, 290)
        Me.chk外出外泊_回.Name = "chk外出外泊_回"
        Me.chk外出外泊_回.Size = New System.Drawing.Size(110, 19)
        Me.chk外出外泊_回.Tag = "外出外泊_回,varchar"
        '
        'chk外出外泊_期間
        '
        Me.Controls.Add(Me.chk外出外泊_期間)
        Me.chk外出外泊_期間.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk外出外泊_期間.Location = New System.Drawing.Point(520, 290)
        Me.chk外出外泊_期間.Name = "chk外出外泊_期間"
        Me.chk外出外泊_期間.Size = New System.Drawing.Size(110, 19)
        Me.chk外出外泊_期間.Tag = "外出外泊_期間,varchar"
        '
        'chk家族間の連絡網
        '
        Me.Controls.Add(Me.chk家族間の連絡網)
        Me.chk家族間の連絡網.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk家族間の連絡網.Location = New System.Drawing.Point(520, 1070)
        Me.chk家族間の連絡網.Name = "chk家族間の連絡網"
        Me.chk家族間の連絡網.Size = New System.Drawing.Size(110, 19)
        Me.chk家族間の連絡網.Tag = "家族間の連絡網,varchar"
        '
        'chk家族関係
        '
        Me.Controls.Add(Me.chk家族関係)
        Me.chk家族関係.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk家族関係.Location = New System.Drawing.Point(835, 242)
        Me.chk家族関係.Name = "chk家族関係"
        Me.chk家族関係.Size = New System.Drawing.Size(110, 19)
        Me.chk家族関係.Tag = "家族関係,varchar"
        '
        'chk就労
        '
        Me.Controls.Add(Me.chk就労)
        Me.chk就労.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk就労.Location = New System.Drawing.Point(205, 194)
        Me.chk就労.Name = "chk就労"
        Me.chk就労.Size = New System.Drawing.Size(110, 19)
        Me.chk就労.Tag = "就労,varchar"
        '
        'ttb居住地域_サービス_その他
        '
        Me.Controls.Add(Me.ttb居住地域_サービス_その他)
        Me.ttb居住地域_サービス_その他.Location = New System.Drawing.Point(720, 740)
        Me.ttb居住地域_サービス_その他.Name = "ttb居住地域_サービス_その他"
        Me.ttb居住地域_サービス_その他.Size = New System.Drawing.Size(90, 18)
        Me.ttb居住地域_サービス_その他.Tag = "居住地域_サービス_その他,varchar"
        Me.ttb居住地域_サービス_その他.Text = "ある"
        '
        'chk居住地域_介護療養型医療施設
        '
        Me.Controls.Add(Me.chk居住地域_介護療養型医療施設)
        Me.chk居住地域_介護療養型医療施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_介護療養型医療施設.AutoSize = True
        Me.chk居住地域_介護療養型医療施設.Location = New System.Drawing.Point(240, 780)
        Me.chk居住地域_介護療養型医療施設.Name = "chk居住地域_介護療養型医療施設"
        Me.chk居住地域_介護療養型医療施設.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_介護療養型医療施設.Tag = "居住地域_介護療養型医療施設,varchar"
        Me.chk居住地域_介護療養型医療施設.Text = "ある"
        '
        'chk居住地域_介護老人保健施設
        '
        Me.Controls.Add(Me.chk居住地域_介護老人保健施設)
        Me.chk居住地域_介護老人保健施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_介護老人保健施設.AutoSize = True
        Me.chk居住地域_介護老人保健施設.Location = New System.Drawing.Point(240, 760)
        Me.chk居住地域_介護老人保健施設.Name = "chk居住地域_介護老人保健施設"
        Me.chk居住地域_介護老人保健施設.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_介護老人保健施設.Tag = "居住地域_介護老人保健施設,varchar"
        Me.chk居住地域_介護老人保健施設.Text = "ある"
        '
        'chk居住地域_介護老人福祉施設
        '
        Me.Controls.Add(Me.chk居住地域_介護老人福祉施設)
        Me.chk居住地域_介護老人福祉施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_介護老人福祉施設.AutoSize = True
        Me.chk居住地域_介護老人福祉施設.Location = New System.Drawing.Point(240, 740)
        Me.chk居住地域_介護老人福祉施設.Name = "chk居住地域_介護老人福祉施設"
        Me.chk居住地域_介護老人福祉施設.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_介護老人福祉施設.Tag = "居住地域_介護老人福祉施設,varchar"
        Me.chk居住地域_介護老人福祉施設.Text = "ある"
        '
        'chk居住地域_住宅改修
        '
        Me.Controls.Add(Me.chk居住地域_住宅改修)
        Me.chk居住地域_住宅改修.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_住宅改修.AutoSize = True
        Me.chk居住地域_住宅改修.Location = New System.Drawing.Point(720, 720)
        Me.chk居住地域_住宅改修.Name = "chk居住地域_住宅改修"
        Me.chk居住地域_住宅改修.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_住宅改修.Tag = "居住地域_住宅改修,varchar"
        Me.chk居住地域_住宅改修.Text = "ある"
        '
        'chk居住地域_居宅療養管理指導
        '
        Me.Controls.Add(Me.chk居住地域_居宅療養管理指導)
        Me.chk居住地域_居宅療養管理指導.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_居宅療養管理指導.AutoSize = True
        Me.chk居住地域_居宅療養管理指導.Location = New System.Drawing.Point(240, 680)
        Me.chk居住地域_居宅療養管理指導.Name = "chk居住地域_居宅療養管理指導"
        Me.chk居住地域_居宅療養管理指導.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_居宅療養管理指導.Tag = "居住地域_居宅療養管理指導,varchar"
        Me.chk居住地域_居宅療養管理指導.Text = "ある"
        '
        'ttb居住地域_施設_その他
        '
        Me.Controls.Add(Me.ttb居住地域_施設_その他)
        Me.ttb居住地域_施設_その他.Location = New System.Drawing.Point(240, 800)
        Me.ttb居住地域_施設_その他.Name = "ttb居住地域_施設_その他"
        Me.ttb居住地域_施設_その他.Size = New System.Drawing.Size(90, 18)
        Me.ttb居住地域_施設_その他.Tag = "居住地域_施設_その他,varchar"
        Me.ttb居住地域_施設_その他.Text = "ある"
        '
        'chk居住地域_特定施設入所者生活介護
        '
        Me.Controls.Add(Me.chk居住地域_特定施設入所者生活介護)
        Me.chk居住地域_特定施設入所者生活介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_特定施設入所者生活介護.AutoSize = True
        Me.chk居住地域_特定施設入所者生活介護.Location = New System.Drawing.Point(720, 680)
        Me.chk居住地域_特定施設入所者生活介護.Name = "chk居住地域_特定施設入所者生活介護"
        Me.chk居住地域_特定施設入所者生活介護.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_特定施設入所者生活介護.Tag = "居住地域_特定施設入所者生活介護,varchar"
        Me.chk居住地域_特定施設入所者生活介護.Text = "ある"
        '
        'chk居住地域_短期入所生活介護
        '
        Me.Controls.Add(Me.chk居住地域_短期入所生活介護)
        Me.chk居住地域_短期入所生活介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_短期入所生活介護.AutoSize = True
        Me.chk居住地域_短期入所生活介護.Location = New System.Drawing.Point(720, 620)
        Me.chk居住地域_短期入所生活介護.Name = "chk居住地域_短期入所生活介護"
        Me.chk居住地域_短期入所生活介護.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_短期入所生活介護.Tag = "居住地域_短期入所生活介護,varchar"
        Me.chk居住地域_短期入所生活介護.Text = "ある"
        '
        'chk居住地域_短期入所療養介護
        '
        Me.Controls.Add(Me.chk居住地域_短期入所療養介護)
        Me.chk居住地域_短期入所療養介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_短期入所療養介護.AutoSize = True
        Me.chk居住地域_短期入所療養介護.Location = New System.Drawing.Point(720, 640)
        Me.chk居住地域_短期入所療養介護.Name = "chk居住地域_短期入所療養介護"
        Me.chk居住地域_短期入所療養介護.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_短期入所療養介護.Tag = "居住地域_短期入所療養介護,varchar"
        Me.chk居住地域_短期入所療養介護.Text = "ある"
        '
        'chk居住地域_福祉用具貸与
        '
        Me.Controls.Add(Me.chk居住地域_福祉用具貸与)
        Me.chk居住地域_福祉用具貸与.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_福祉用具貸与.AutoSize = True
        Me.chk居住地域_福祉用具貸与.Location = New System.Drawing.Point(720, 600)
        Me.chk居住地域_福祉用具貸与.Name = "chk居住地域_福祉用具貸与"
        Me.chk居住地域_福祉用具貸与.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_福祉用具貸与.Tag = "居住地域_福祉用具貸与,varchar"
        Me.chk居住地域_福祉用具貸与.Text = "ある"
        '
        'chk居住地域_福祉用具購入
        '
        Me.Controls.Add(Me.chk居住地域_福祉用具購入)
        Me.chk居住地域_福祉用具購入.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_福祉用具購入.AutoSize = True
        Me.chk居住地域_福祉用具購入.Location = New System.Drawing.Point(720, 700)
        Me.chk居住地域_福祉用具購入.Name = "chk居住地域_福祉用具購入"
        Me.chk居住地域_福祉用具購入.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_福祉用具購入.Tag = "居住地域_福祉用具購入,varchar"
        Me.chk居住地域_福祉用具購入.Text = "ある"
        '
        'chk居住地域_訪問リハ
        '
        Me.Controls.Add(Me.chk居住地域_訪問リハ)
        Me.chk居住地域_訪問リハ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_訪問リハ.AutoSize = True
        Me.chk居住地域_訪問リハ.Location = New System.Drawing.Point(240, 660)
        Me.chk居住地域_訪問リハ.Name = "chk居住地域_訪問リハ"
        Me.chk居住地域_訪問リハ.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_訪問リハ.Tag = "居住地域_訪問リハ,varchar"
        Me.chk居住地域_訪問リハ.Text = "ある"
        '
        'chk居住地域_訪問介護
        '
        Me.Controls.Add(Me.chk居住地域_訪問介護)
        Me.chk居住地域_訪問介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_訪問介護.AutoSize = True
        Me.chk居住地域_訪問介護.Location = New System.Drawing.Point(240, 600)
        Me.chk居住地域_訪問介護.Name = "chk居住地域_訪問介護"
        Me.chk居住地域_訪問介護.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_訪問介護.Tag = "居住地域_訪問介護,varchar"
        Me.chk居住地域_訪問介護.Text = "ある"
        '
        'chk居住地域_訪問入浴介護
        '
        Me.Controls.Add(Me.chk居住地域_訪問入浴介護)
        Me.chk居住地域_訪問入浴介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_訪問入浴介護.AutoSize = True
        Me.chk居住地域_訪問入浴介護.Location = New System.Drawing.Point(240, 620)
        Me.chk居住地域_訪問入浴介護.Name = "chk居住地域_訪問入浴介護"
        Me.chk居住地域_訪問入浴介護.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_訪問入浴介護.Tag = "居住地域_訪問入浴介護,varchar"
        Me.chk居住地域_訪問入浴介護.Text = "ある"
        '
        'chk居住地域_訪問看護
        '
        Me.Controls.Add(Me.chk居住地域_訪問看護)
        Me.chk居住地域_訪問看護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_訪問看護.AutoSize = True
        Me.chk居住地域_訪問看護.Location = New System.Drawing.Point(240, 640)
        Me.chk居住地域_訪問看護.Name = "chk居住地域_訪問看護"
        Me.chk居住地域_訪問看護.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_訪問看護.Tag = "居住地域_訪問看護,varchar"
        Me.chk居住地域_訪問看護.Text = "ある"
        '
        'chk居住地域_認知症対応型共同生活介護
        '
        Me.Controls.Add(Me.chk居住地域_認知症対応型共同生活介護)
        Me.chk居住地域_認知症対応型共同生活介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_認知症対応型共同生活介護.AutoSize = True
        Me.chk居住地域_認知症対応型共同生活介護.Location = New System.Drawing.Point(720, 660)
        Me.chk居住地域_認知症対応型共同生活介護.Name = "chk居住地域_認知症対応型共同生活介護"
        Me.chk居住地域_認知症対応型共同生活介護.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_認知症対応型共同生活介護.Tag = "居住地域_認知症対応型共同生活介護,varchar"
        Me.chk居住地域_認知症対応型共同生活介護.Text = "ある"
        '
        'chk居住地域_通所リハ
        '
        Me.Controls.Add(Me.chk居住地域_通所リハ)
        Me.chk居住地域_通所リハ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_通所リハ.AutoSize = True
        Me.chk居住地域_通所リハ.Location = New System.Drawing.Point(240, 720)
        Me.chk居住地域_通所リハ.Name = "chk居住地域_通所リハ"
        Me.chk居住地域_通所リハ.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_通所リハ.Tag = "居住地域_通所リハ,varchar"
        Me.chk居住地域_通所リハ.Text = "ある"
        '
        'chk居住地域_通所介護
        '
        Me.Controls.Add(Me.chk居住地域_通所介護)
        Me.chk居住地域_通所介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_通所介護.AutoSize = True
        Me.chk居住地域_通所介護.Location = New System.Drawing.Point(240, 700)
        Me.chk居住地域_通所介護.Name = "chk居住地域_通所介護"
        Me.chk居住地域_通所介護.Size = New System.Drawing.Size(90, 18)
        Me.chk居住地域_通所介護.Tag = "居住地域_通所介護,varchar"
        Me.chk居住地域_通所介護.Text = "ある"
        '
        'chk散歩
        '
        Me.Controls.Add(Me.chk散歩)
        Me.chk散歩.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk散歩.Location = New System.Drawing.Point(520, 924)
        Me.chk散歩.Name = "chk散歩"
        Me.chk散歩.Size = New System.Drawing.Size(110, 19)
        Me.chk散歩.Tag = "散歩,varchar"
        '
        'ttb特記事項1
        '
        Me.Controls.Add(Me.ttb特記事項1)
        Me.ttb特記事項1.Location = New System.Drawing.Point(95, 314)
        Me.ttb特記事項1.Name = "ttb特記事項1"
        Me.ttb特記事項1.Size = New System.Drawing.Size(860, 72)
        Me.ttb特記事項1.Tag = "特記事項1,varchar"
        '
        'ttb特記事項2
        '
        Me.Controls.Add(Me.ttb特記事項2)
        Me.ttb特記事項2.Location = New System.Drawing.Point(95, 484)
        Me.ttb特記事項2.Name = "ttb特記事項2"
        Me.ttb特記事項2.Size = New System.Drawing.Size(860, 72)
        Me.ttb特記事項2.Tag = "特記事項2,varchar"
        '
        'ttb特記事項3
        '
        Me.Controls.Add(Me.ttb特記事項3)
        Me.ttb特記事項3.Location = New System.Drawing.Point(95, 826)
        Me.ttb特記事項3.Name = "ttb特記事項3"
        Me.ttb特記事項3.Size = New System.Drawing.Size(860, 72)
        Me.ttb特記事項3.Tag = "特記事項3,varchar"
        '
        'ttb特記事項4
        '
        Me.Controls.Add(Me.ttb特記事項4)
        Me.ttb特記事項4.Location = New System.Drawing.Point(95, 972)
        Me.ttb特記事項4.Name = "ttb特記事項4"
        Me.ttb特記事項4.Size = New System.Drawing.Size(860, 72)
        Me.ttb特記事項4.Tag = "特記事項4,varchar"
        '
        'ttb特記事項5
        '
        Me.Controls.Add(Me.ttb特記事項5)
        Me.ttb特記事項5.Location = New System.Drawing.Point(95, 1094)
        Me.ttb特記事項5.Name = "ttb特記事項5"
        Me.ttb特記事項5.Size = New System.Drawing.Size(860, 72)
        Me.ttb特記事項5.Tag = "特記事項5,varchar"
        '
        'ttb特記事項6
        '
        Me.Controls.Add(Me.ttb特記事項6)
        Me.ttb特記事項6.Location = New System.Drawing.Point(95, 1264)
        Me.ttb特記事項6.Name = "ttb特記事項6"
        Me.ttb特記事項6.Size = New System.Drawing.Size(860, 72)
        Me.ttb特記事項6.Tag = "特記事項6,varchar"
        '
        'chk社会資源の利用方法
        '
        Me.Controls.Add(Me.chk社会資源の利用方法)
        Me.chk社会資源の利用方法.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk社会資源の利用方法.Location = New System.Drawing.Point(265, 1216)
        Me.chk社会資源の利用方法.Name = "chk社会資源の利用方法"
        Me.chk社会資源の利用方法.Size = New System.Drawing.Size(110, 19)
        Me.chk社会資源の利用方法.Tag = "社会資源の利用方法,varchar"
        '
        'chk社会資源の利用費用
        '
        Me.Controls.Add(Me.chk社会資源の利用費用)
        Me.chk社会資源の利用費用.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk社会資源の利用費用.Location = New System.Drawing.Point(265, 1240)
        Me.chk社会資源の利用費用.Name = "chk社会資源の利用費用"
        Me.chk社会資源の利用費用.Size = New System.Drawing.Size(110, 19)
        Me.chk社会資源の利用費用.Tag = "社会資源の利用費用,varchar"
        '
        'chk福祉用具の充足度
        '
        Me.Controls.Add(Me.chk福祉用具の充足度)
        Me.chk福祉用具の充足度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk福祉用具の充足度.Location = New System.Drawing.Point(520, 412)
        Me.chk福祉用具の充足度.Name = "chk福祉用具の充足度"
        Me.chk福祉用具の充足度.Size = New System.Drawing.Size(110, 19)
        Me.chk福祉用具の充足度.Tag = "福祉用具の充足度,varchar"
        '
        'chk福祉用具の利用
        '
        Me.Controls.Add(Me.chk福祉用具の利用)
        Me.chk福祉用具の利用.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk福祉用具の利用.Location = New System.Drawing.Point(205, 412)
        Me.chk福祉用具の利用.Name = "chk福祉用具の利用"
        Me.chk福祉用具の利用.Size = New System.Drawing.Size(110, 19)
        Me.chk福祉用具の利用.Tag = "福祉用具の利用,varchar"
        '
        'chk精神的負担感
        '
        Me.Controls.Add(Me.chk精神的負担感)
        Me.chk精神的負担感.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk精神的負担感.Location = New System.Drawing.Point(835, 194)
        Me.chk精神的負担感.Name = "chk精神的負担感"
        Me.chk精神的負担感.Size = New System.Drawing.Size(110, 19)
        Me.chk精神的負担感.Tag = "精神的負担感,varchar"
        '
        'chk経済的負担感
        '
        Me.Controls.Add(Me.chk経済的負担感)
        Me.chk経済的負担感.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経済的負担感.Location = New System.Drawing.Point(835, 266)
        Me.chk経済的負担感.Name = "chk経済的負担感"
        Me.chk経済的負担感.Size = New System.Drawing.Size(110, 19)
        Me.chk経済的負担感.Tag = "経済的負担感,varchar"
        '
        'chk老人クラブの参加
        '
        Me.Controls.Add(Me.chk老人クラブの参加)
        Me.chk老人クラブの参加.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk老人クラブの参加.Location = New System.Drawing.Point(205, 948)
        Me.chk老人クラブの参加.Name = "chk老人クラブの参加"
        Me.chk老人クラブの参加.Size = New System.Drawing.Size(110, 19)
        Me.chk老人クラブの参加.Tag = "老人クラブの参加,varchar"
        '
        'chk育児
        '
        Me.Controls.Add(Me.chk育児)
        Me.chk育児.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk育児.Location = New System.Drawing.Point(205, 266)
        Me.chk育児.Name = "chk育児"
        Me.chk育児.Size = New System.Drawing.Size(110, 19)
        Me.chk育児.Tag = "育児,varchar"
        '
        'chk買物
        '
        Me.Controls.Add(Me.chk買物)
        Me.chk買物.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk買物.Location = New System.Drawing.Point(520, 948)
        Me.chk買物.Name = "chk買物"
        Me.chk買物.Size = New System.Drawing.Size(110, 19)
        Me.chk買物.Tag = "買物,varchar"
        '
        'chk趣味
        '
        Me.Controls.Add(Me.chk趣味)
        Me.chk趣味.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk趣味.Location = New System.Drawing.Point(205, 924)
        Me.chk趣味.Name = "chk趣味"
        Me.chk趣味.Size = New System.Drawing.Size(110, 19)
        Me.chk趣味.Tag = "趣味,varchar"
        '
        'chk身体的負担感
        '
        Me.Controls.Add(Me.chk身体的負担感)
        Me.chk身体的負担感.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk身体的負担感.Location = New System.Drawing.Point(520, 266)
        Me.chk身体的負担感.Name = "chk身体的負担感"
        Me.chk身体的負担感.Size = New System.Drawing.Size(110, 19)
        Me.chk身体的負担感.Tag = "身体的負担感,varchar"
        '
        'chk面会の頻度_回
        '
        Me.Controls.Add(Me.chk面会の頻度_回)
        Me.chk面会の頻度_回.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk面会の頻度_回.Location = New System.Drawing.Point(205, 218)
        Me.chk面会の頻度_回.Name = "chk面会の頻度_回"
        Me.chk面会の頻度_回.Size = New System.Drawing.Size(110, 19)
        Me.chk面会の頻度_回.Tag = "面会の頻度_回,varchar"
        '
        'chk面会の頻度_期間
        '
        Me.Controls.Add(Me.chk面会の頻度_期間)
        Me.chk面会の頻度_期間.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk面会の頻度_期間.Location = New System.Drawing.Point(520, 218)
        Me.chk面会の頻度_期間.Name = "chk面会の頻度_期間"
        Me.chk面会の頻度_期間.Size = New System.Drawing.Size(110, 19)
        Me.chk面会の頻度_期間.Tag = "面会の頻度_期間,varchar"
        '
        'Captions, as the print names each field
        '
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(10, 150), .Text = "１.介護力"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(650, 151), .Text = "作成年月日"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 173), .Text = "主介護者（あり／なし）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(335, 173), .Text = "介護意欲（積極的／消極的）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(650, 173), .Text = "主介護者の健康状態（よい／悪い）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 197), .Text = "主介護者の就労（なし／あり）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(335, 197), .Text = "介護可能時間（時間／日）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(650, 197), .Text = "精神的負担感（なし／あり）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 221), .Text = "面会の頻度（回）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(335, 221), .Text = "面会の頻度（週・月・年）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(650, 221), .Text = "副介護者（あり／なし）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 245), .Text = "介護期間（年）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(335, 245), .Text = "介護期間（月）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(650, 245), .Text = "主介護者との家族関係（よい／悪い）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 269), .Text = "主介護者の育児（なし／あり）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(335, 269), .Text = "身体的負担感（なし／あり）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(650, 269), .Text = "経済的負担感（なし／あり）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 293), .Text = "外出＋外泊の頻度（回）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(335, 293), .Text = "外出＋外泊の頻度（週・月・年）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 317), .Text = "特記事項"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(10, 392), .Text = "２.生活環境"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 415), .Text = "福祉用具の利用（あり／なし）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(335, 415), .Text = "福祉用具の充足度（充足／不足）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(650, 415), .Text = "住宅改修の必要性（不要／必要）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 439), .Text = "住宅環境（持ち家／借家）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(335, 439), .Text = "住宅環境（自室あり／自室なし）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(650, 439), .Text = "住宅環境（一戸建て／集合住宅）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 463), .Text = "住宅環境（１階／２階以上）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 487), .Text = "特記事項"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(10, 562), .Text = "３.利用できる社会資源"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(240, 582), .Text = "居住地域にある"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(340, 582), .Text = "利用する意思あり"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(720, 582), .Text = "居住地域にある"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(820, 582), .Text = "利用する意思あり"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 602), .Text = "訪問介護(ﾎｰﾑﾍﾙﾌﾟｻｰﾋﾞｽ)"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 622), .Text = "訪問入浴介護"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 642), .Text = "訪問看護"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 662), .Text = "訪問ﾘﾊﾋﾞﾘﾃｰｼｮﾝ"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 682), .Text = "居宅療養管理指導"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 702), .Text = "通所介護(ﾃﾞｲｻｰﾋﾞｽ)"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 722), .Text = "通所ﾘﾊﾋﾞﾘﾃｰｼｮﾝ(ﾃﾞｲｹｱ)"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 742), .Text = "介護老人福祉施設"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 762), .Text = "介護老人保健施設"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 782), .Text = "介護療養型医療施設"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 802), .Text = "その他"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(500, 602), .Text = "福祉用具貸与"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(500, 622), .Text = "短期入所生活介護(特養)"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(500, 642), .Text = "短期入所療養介護(老健等)"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(500, 662), .Text = "認知症対応型共同生活介護"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(500, 682), .Text = "特定施設入所者生活介護"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(500, 702), .Text = "福祉用具購入"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(500, 722), .Text = "住宅改修"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(500, 742), .Text = "その他"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 829), .Text = "特記事項"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(10, 904), .Text = "４.社会活動への参加"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 927), .Text = "趣味（あり／なし）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(335, 927), .Text = "散歩（あり／なし）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(650, 927), .Text = "付き合い(近所、友人)（あり／なし）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 951), .Text = "老人クラブの参加（あり／なし）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(335, 951), .Text = "買物（あり／なし）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(650, 951), .Text = "その他の活動（あり／なし）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 975), .Text = "特記事項"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(10, 1050), .Text = "５.緊急時の対応"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 1073), .Text = "主治医（あり／なし）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(335, 1073), .Text = "家族間の連絡網（あり／なし）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(650, 1073), .Text = "入院受入先（あり／なし）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 1097), .Text = "特記事項"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(10, 1172), .Text = "６.家族への指導"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 1195), .Text = "介護方法の指導（受けた／受けていない）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 1219), .Text = "社会資源の利用方法（知っている／知らない）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 1243), .Text = "社会資源の利用費用（知っている／知らない）"})
        Me.Controls.Add(New System.Windows.Forms.Label() With {.AutoSize = True, .Location = New System.Drawing.Point(20, 1267), .Text = "特記事項"})
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f包括的自立支援プログラム_在宅の検討"
        Me.Text = "f包括的自立支援プログラム_在宅の検討"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents cmbアセスメント作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents My包括的自立支援プログラムPageButton1 As TelmeVik.My包括的自立支援プログラムPageButton
    Friend WithEvents ttbその他の活動 As System.Windows.Forms.TextBox
    Friend WithEvents chk主介護者 As System.Windows.Forms.TextBox
    Friend WithEvents chk主治医 As System.Windows.Forms.TextBox
    Friend WithEvents chk介護可能時間 As System.Windows.Forms.TextBox
    Friend WithEvents chk介護意欲 As System.Windows.Forms.TextBox
    Friend WithEvents chk介護方法の指導 As System.Windows.Forms.TextBox
    Friend WithEvents chk介護期間_年 As System.Windows.Forms.TextBox
    Friend WithEvents chk介護期間_月 As System.Windows.Forms.TextBox
    Friend WithEvents chk付き合い As System.Windows.Forms.TextBox
    Friend WithEvents chk住宅改修の必要性 As System.Windows.Forms.TextBox
    Friend WithEvents chk住宅環境_家 As System.Windows.Forms.TextBox
    Friend WithEvents chk住宅環境_種類 As System.Windows.Forms.TextBox
    Friend WithEvents chk住宅環境_自室 As System.Windows.Forms.TextBox
    Friend WithEvents chk住居環境_回数 As System.Windows.Forms.TextBox
    Friend WithEvents date作成年月日 As TelmeVik.MyDate
    Friend WithEvents chk健康状態 As System.Windows.Forms.TextBox
    Friend WithEvents chk入院受入先 As System.Windows.Forms.TextBox
    Friend WithEvents ttb利用意思_サービス_その他 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_介護療養型医療施設 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_介護老人保健施設 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_介護老人福祉施設 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_住宅改修 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_居宅療養管理指導 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb利用意思_施設_その他 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_特定施設入所者生活介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_短期入所生活介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_短期入所療養介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_福祉用具貸与 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_福祉用具購入 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_訪問リハ As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_訪問介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_訪問入浴介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_訪問看護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_認知症対応型共同生活介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_通所リハ As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用意思_通所介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk副介護者 As System.Windows.Forms.TextBox
    Friend WithEvents chk外出外泊_回 As System.Windows.Forms.TextBox
    Friend WithEvents chk外出外泊_期間 As System.Windows.Forms.TextBox
    Friend WithEvents chk家族間の連絡網 As System.Windows.Forms.TextBox
    Friend WithEvents chk家族関係 As System.Windows.Forms.TextBox
    Friend WithEvents chk就労 As System.Windows.Forms.TextBox
    Friend WithEvents ttb居住地域_サービス_その他 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_介護療養型医療施設 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_介護老人保健施設 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_介護老人福祉施設 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_住宅改修 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_居宅療養管理指導 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb居住地域_施設_その他 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_特定施設入所者生活介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_短期入所生活介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_短期入所療養介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_福祉用具貸与 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_福祉用具購入 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_訪問リハ As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_訪問介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_訪問入浴介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_訪問看護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_認知症対応型共同生活介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_通所リハ As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住地域_通所介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk散歩 As System.Windows.Forms.TextBox
    Friend WithEvents ttb特記事項1 As TelmeVik.TransTextbox
    Friend WithEvents ttb特記事項2 As TelmeVik.TransTextbox
    Friend WithEvents ttb特記事項3 As TelmeVik.TransTextbox
    Friend WithEvents ttb特記事項4 As TelmeVik.TransTextbox
    Friend WithEvents ttb特記事項5 As TelmeVik.TransTextbox
    Friend WithEvents ttb特記事項6 As TelmeVik.TransTextbox
    Friend WithEvents chk社会資源の利用方法 As System.Windows.Forms.TextBox
    Friend WithEvents chk社会資源の利用費用 As System.Windows.Forms.TextBox
    Friend WithEvents chk福祉用具の充足度 As System.Windows.Forms.TextBox
    Friend WithEvents chk福祉用具の利用 As System.Windows.Forms.TextBox
    Friend WithEvents chk精神的負担感 As System.Windows.Forms.TextBox
    Friend WithEvents chk経済的負担感 As System.Windows.Forms.TextBox
    Friend WithEvents chk老人クラブの参加 As System.Windows.Forms.TextBox
    Friend WithEvents chk育児 As System.Windows.Forms.TextBox
    Friend WithEvents chk買物 As System.Windows.Forms.TextBox
    Friend WithEvents chk趣味 As System.Windows.Forms.TextBox
    Friend WithEvents chk身体的負担感 As System.Windows.Forms.TextBox
    Friend WithEvents chk面会の頻度_回 As System.Windows.Forms.TextBox
    Friend WithEvents chk面会の頻度_期間 As System.Windows.Forms.TextBox
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
End Class
