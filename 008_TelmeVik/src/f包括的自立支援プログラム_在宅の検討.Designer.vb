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
        Me.ttbその他の活動 = New TelmeVik.TransTextbox()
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
        Me.ttbその他の活動.Location = New System.Drawing.Point(10, 150)
        Me.ttbその他の活動.Name = "ttbその他の活動"
        Me.ttbその他の活動.Size = New System.Drawing.Size(420, 60)
        Me.ttbその他の活動.Tag = "その他の活動,varchar"
        '
        'chk主介護者
        '
        Me.Controls.Add(Me.chk主介護者)
        Me.chk主介護者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk主介護者.Location = New System.Drawing.Point(438, 150)
        Me.chk主介護者.Name = "chk主介護者"
        Me.chk主介護者.Size = New System.Drawing.Size(180, 16)
        Me.chk主介護者.Tag = "主介護者,varchar"
        '
        'chk主治医
        '
        Me.Controls.Add(Me.chk主治医)
        Me.chk主治医.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk主治医.Location = New System.Drawing.Point(626, 150)
        Me.chk主治医.Name = "chk主治医"
        Me.chk主治医.Size = New System.Drawing.Size(180, 16)
        Me.chk主治医.Tag = "主治医,varchar"
        '
        'chk介護可能時間
        '
        Me.Controls.Add(Me.chk介護可能時間)
        Me.chk介護可能時間.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk介護可能時間.Location = New System.Drawing.Point(10, 216)
        Me.chk介護可能時間.Name = "chk介護可能時間"
        Me.chk介護可能時間.Size = New System.Drawing.Size(180, 16)
        Me.chk介護可能時間.Tag = "介護可能時間,varchar"
        '
        'chk介護意欲
        '
        Me.Controls.Add(Me.chk介護意欲)
        Me.chk介護意欲.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk介護意欲.Location = New System.Drawing.Point(198, 216)
        Me.chk介護意欲.Name = "chk介護意欲"
        Me.chk介護意欲.Size = New System.Drawing.Size(180, 16)
        Me.chk介護意欲.Tag = "介護意欲,varchar"
        '
        'chk介護方法の指導
        '
        Me.Controls.Add(Me.chk介護方法の指導)
        Me.chk介護方法の指導.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk介護方法の指導.Location = New System.Drawing.Point(386, 216)
        Me.chk介護方法の指導.Name = "chk介護方法の指導"
        Me.chk介護方法の指導.Size = New System.Drawing.Size(180, 16)
        Me.chk介護方法の指導.Tag = "介護方法の指導,varchar"
        '
        'chk介護期間_年
        '
        Me.Controls.Add(Me.chk介護期間_年)
        Me.chk介護期間_年.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk介護期間_年.Location = New System.Drawing.Point(574, 216)
        Me.chk介護期間_年.Name = "chk介護期間_年"
        Me.chk介護期間_年.Size = New System.Drawing.Size(180, 16)
        Me.chk介護期間_年.Tag = "介護期間_年,varchar"
        '
        'chk介護期間_月
        '
        Me.Controls.Add(Me.chk介護期間_月)
        Me.chk介護期間_月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk介護期間_月.Location = New System.Drawing.Point(762, 216)
        Me.chk介護期間_月.Name = "chk介護期間_月"
        Me.chk介護期間_月.Size = New System.Drawing.Size(180, 16)
        Me.chk介護期間_月.Tag = "介護期間_月,varchar"
        '
        'chk付き合い
        '
        Me.Controls.Add(Me.chk付き合い)
        Me.chk付き合い.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk付き合い.Location = New System.Drawing.Point(10, 238)
        Me.chk付き合い.Name = "chk付き合い"
        Me.chk付き合い.Size = New System.Drawing.Size(180, 16)
        Me.chk付き合い.Tag = "付き合い,varchar"
        '
        'chk住宅改修の必要性
        '
        Me.Controls.Add(Me.chk住宅改修の必要性)
        Me.chk住宅改修の必要性.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk住宅改修の必要性.Location = New System.Drawing.Point(198, 238)
        Me.chk住宅改修の必要性.Name = "chk住宅改修の必要性"
        Me.chk住宅改修の必要性.Size = New System.Drawing.Size(180, 16)
        Me.chk住宅改修の必要性.Tag = "住宅改修の必要性,varchar"
        '
        'chk住宅環境_家
        '
        Me.Controls.Add(Me.chk住宅環境_家)
        Me.chk住宅環境_家.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk住宅環境_家.Location = New System.Drawing.Point(386, 238)
        Me.chk住宅環境_家.Name = "chk住宅環境_家"
        Me.chk住宅環境_家.Size = New System.Drawing.Size(180, 16)
        Me.chk住宅環境_家.Tag = "住宅環境_家,varchar"
        '
        'chk住宅環境_種類
        '
        Me.Controls.Add(Me.chk住宅環境_種類)
        Me.chk住宅環境_種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk住宅環境_種類.Location = New System.Drawing.Point(574, 238)
        Me.chk住宅環境_種類.Name = "chk住宅環境_種類"
        Me.chk住宅環境_種類.Size = New System.Drawing.Size(180, 16)
        Me.chk住宅環境_種類.Tag = "住宅環境_種類,varchar"
        '
        'chk住宅環境_自室
        '
        Me.Controls.Add(Me.chk住宅環境_自室)
        Me.chk住宅環境_自室.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk住宅環境_自室.Location = New System.Drawing.Point(762, 238)
        Me.chk住宅環境_自室.Name = "chk住宅環境_自室"
        Me.chk住宅環境_自室.Size = New System.Drawing.Size(180, 16)
        Me.chk住宅環境_自室.Tag = "住宅環境_自室,varchar"
        '
        'chk住居環境_回数
        '
        Me.Controls.Add(Me.chk住居環境_回数)
        Me.chk住居環境_回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk住居環境_回数.Location = New System.Drawing.Point(10, 260)
        Me.chk住居環境_回数.Name = "chk住居環境_回数"
        Me.chk住居環境_回数.Size = New System.Drawing.Size(180, 16)
        Me.chk住居環境_回数.Tag = "住居環境_回数,varchar"
        '
        'date作成年月日
        '
        Me.Controls.Add(Me.date作成年月日)
        Me.date作成年月日.Location = New System.Drawing.Point(198, 260)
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
        Me.chk健康状態.Location = New System.Drawing.Point(519, 260)
        Me.chk健康状態.Name = "chk健康状態"
        Me.chk健康状態.Size = New System.Drawing.Size(180, 16)
        Me.chk健康状態.Tag = "健康状態,varchar"
        '
        'chk入院受入先
        '
        Me.Controls.Add(Me.chk入院受入先)
        Me.chk入院受入先.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk入院受入先.Location = New System.Drawing.Point(707, 260)
        Me.chk入院受入先.Name = "chk入院受入先"
        Me.chk入院受入先.Size = New System.Drawing.Size(180, 16)
        Me.chk入院受入先.Tag = "入院受入先,varchar"
        '
        'ttb利用意思_サービス_その他
        '
        Me.Controls.Add(Me.ttb利用意思_サービス_その他)
        Me.ttb利用意思_サービス_その他.Location = New System.Drawing.Point(10, 285)
        Me.ttb利用意思_サービス_その他.Name = "ttb利用意思_サービス_その他"
        Me.ttb利用意思_サービス_その他.Size = New System.Drawing.Size(180, 16)
        Me.ttb利用意思_サービス_その他.Tag = "利用意思_サービス_その他,varchar"
        Me.ttb利用意思_サービス_その他.Text = "利用意思 サービス その他"
        '
        'chk利用意思_介護療養型医療施設
        '
        Me.Controls.Add(Me.chk利用意思_介護療養型医療施設)
        Me.chk利用意思_介護療養型医療施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_介護療養型医療施設.AutoSize = True
        Me.chk利用意思_介護療養型医療施設.Location = New System.Drawing.Point(438, 285)
        Me.chk利用意思_介護療養型医療施設.Name = "chk利用意思_介護療養型医療施設"
        Me.chk利用意思_介護療養型医療施設.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_介護療養型医療施設.Tag = "利用意思_介護療養型医療施設,varchar"
        Me.chk利用意思_介護療養型医療施設.Text = "利用意思_介護療養型医療施設"
        '
        'chk利用意思_介護老人保健施設
        '
        Me.Controls.Add(Me.chk利用意思_介護老人保健施設)
        Me.chk利用意思_介護老人保健施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_介護老人保健施設.AutoSize = True
        Me.chk利用意思_介護老人保健施設.Location = New System.Drawing.Point(626, 285)
        Me.chk利用意思_介護老人保健施設.Name = "chk利用意思_介護老人保健施設"
        Me.chk利用意思_介護老人保健施設.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_介護老人保健施設.Tag = "利用意思_介護老人保健施設,varchar"
        Me.chk利用意思_介護老人保健施設.Text = "利用意思_介護老人保健施設"
        '
        'chk利用意思_介護老人福祉施設
        '
        Me.Controls.Add(Me.chk利用意思_介護老人福祉施設)
        Me.chk利用意思_介護老人福祉施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_介護老人福祉施設.AutoSize = True
        Me.chk利用意思_介護老人福祉施設.Location = New System.Drawing.Point(10, 351)
        Me.chk利用意思_介護老人福祉施設.Name = "chk利用意思_介護老人福祉施設"
        Me.chk利用意思_介護老人福祉施設.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_介護老人福祉施設.Tag = "利用意思_介護老人福祉施設,varchar"
        Me.chk利用意思_介護老人福祉施設.Text = "利用意思_介護老人福祉施設"
        '
        'chk利用意思_住宅改修
        '
        Me.Controls.Add(Me.chk利用意思_住宅改修)
        Me.chk利用意思_住宅改修.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_住宅改修.AutoSize = True
        Me.chk利用意思_住宅改修.Location = New System.Drawing.Point(198, 351)
        Me.chk利用意思_住宅改修.Name = "chk利用意思_住宅改修"
        Me.chk利用意思_住宅改修.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_住宅改修.Tag = "利用意思_住宅改修,varchar"
        Me.chk利用意思_住宅改修.Text = "利用意思_住宅改修"
        '
        'chk利用意思_居宅療養管理指導
        '
        Me.Controls.Add(Me.chk利用意思_居宅療養管理指導)
        Me.chk利用意思_居宅療養管理指導.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_居宅療養管理指導.AutoSize = True
        Me.chk利用意思_居宅療養管理指導.Location = New System.Drawing.Point(386, 351)
        Me.chk利用意思_居宅療養管理指導.Name = "chk利用意思_居宅療養管理指導"
        Me.chk利用意思_居宅療養管理指導.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_居宅療養管理指導.Tag = "利用意思_居宅療養管理指導,varchar"
        Me.chk利用意思_居宅療養管理指導.Text = "利用意思_居宅療養管理指導"
        '
        'ttb利用意思_施設_その他
        '
        Me.Controls.Add(Me.ttb利用意思_施設_その他)
        Me.ttb利用意思_施設_その他.Location = New System.Drawing.Point(10, 373)
        Me.ttb利用意思_施設_その他.Name = "ttb利用意思_施設_その他"
        Me.ttb利用意思_施設_その他.Size = New System.Drawing.Size(180, 16)
        Me.ttb利用意思_施設_その他.Tag = "利用意思_施設_その他,varchar"
        Me.ttb利用意思_施設_その他.Text = "利用意思 施設 その他"
        '
        'chk利用意思_特定施設入所者生活介護
        '
        Me.Controls.Add(Me.chk利用意思_特定施設入所者生活介護)
        Me.chk利用意思_特定施設入所者生活介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_特定施設入所者生活介護.AutoSize = True
        Me.chk利用意思_特定施設入所者生活介護.Location = New System.Drawing.Point(438, 373)
        Me.chk利用意思_特定施設入所者生活介護.Name = "chk利用意思_特定施設入所者生活介護"
        Me.chk利用意思_特定施設入所者生活介護.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_特定施設入所者生活介護.Tag = "利用意思_特定施設入所者生活介護,varchar"
        Me.chk利用意思_特定施設入所者生活介護.Text = "利用意思_特定施設入所者生活介護"
        '
        'chk利用意思_短期入所生活介護
        '
        Me.Controls.Add(Me.chk利用意思_短期入所生活介護)
        Me.chk利用意思_短期入所生活介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_短期入所生活介護.AutoSize = True
        Me.chk利用意思_短期入所生活介護.Location = New System.Drawing.Point(626, 373)
        Me.chk利用意思_短期入所生活介護.Name = "chk利用意思_短期入所生活介護"
        Me.chk利用意思_短期入所生活介護.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_短期入所生活介護.Tag = "利用意思_短期入所生活介護,varchar"
        Me.chk利用意思_短期入所生活介護.Text = "利用意思_短期入所生活介護"
        '
        'chk利用意思_短期入所療養介護
        '
        Me.Controls.Add(Me.chk利用意思_短期入所療養介護)
        Me.chk利用意思_短期入所療養介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_短期入所療養介護.AutoSize = True
        Me.chk利用意思_短期入所療養介護.Location = New System.Drawing.Point(10, 439)
        Me.chk利用意思_短期入所療養介護.Name = "chk利用意思_短期入所療養介護"
        Me.chk利用意思_短期入所療養介護.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_短期入所療養介護.Tag = "利用意思_短期入所療養介護,varchar"
        Me.chk利用意思_短期入所療養介護.Text = "利用意思_短期入所療養介護"
        '
        'chk利用意思_福祉用具貸与
        '
        Me.Controls.Add(Me.chk利用意思_福祉用具貸与)
        Me.chk利用意思_福祉用具貸与.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_福祉用具貸与.AutoSize = True
        Me.chk利用意思_福祉用具貸与.Location = New System.Drawing.Point(198, 439)
        Me.chk利用意思_福祉用具貸与.Name = "chk利用意思_福祉用具貸与"
        Me.chk利用意思_福祉用具貸与.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_福祉用具貸与.Tag = "利用意思_福祉用具貸与,varchar"
        Me.chk利用意思_福祉用具貸与.Text = "利用意思_福祉用具貸与"
        '
        'chk利用意思_福祉用具購入
        '
        Me.Controls.Add(Me.chk利用意思_福祉用具購入)
        Me.chk利用意思_福祉用具購入.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_福祉用具購入.AutoSize = True
        Me.chk利用意思_福祉用具購入.Location = New System.Drawing.Point(386, 439)
        Me.chk利用意思_福祉用具購入.Name = "chk利用意思_福祉用具購入"
        Me.chk利用意思_福祉用具購入.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_福祉用具購入.Tag = "利用意思_福祉用具購入,varchar"
        Me.chk利用意思_福祉用具購入.Text = "利用意思_福祉用具購入"
        '
        'chk利用意思_訪問リハ
        '
        Me.Controls.Add(Me.chk利用意思_訪問リハ)
        Me.chk利用意思_訪問リハ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_訪問リハ.AutoSize = True
        Me.chk利用意思_訪問リハ.Location = New System.Drawing.Point(574, 439)
        Me.chk利用意思_訪問リハ.Name = "chk利用意思_訪問リハ"
        Me.chk利用意思_訪問リハ.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_訪問リハ.Tag = "利用意思_訪問リハ,varchar"
        Me.chk利用意思_訪問リハ.Text = "利用意思_訪問リハ"
        '
        'chk利用意思_訪問介護
        '
        Me.Controls.Add(Me.chk利用意思_訪問介護)
        Me.chk利用意思_訪問介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_訪問介護.AutoSize = True
        Me.chk利用意思_訪問介護.Location = New System.Drawing.Point(762, 439)
        Me.chk利用意思_訪問介護.Name = "chk利用意思_訪問介護"
        Me.chk利用意思_訪問介護.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_訪問介護.Tag = "利用意思_訪問介護,varchar"
        Me.chk利用意思_訪問介護.Text = "利用意思_訪問介護"
        '
        'chk利用意思_訪問入浴介護
        '
        Me.Controls.Add(Me.chk利用意思_訪問入浴介護)
        Me.chk利用意思_訪問入浴介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_訪問入浴介護.AutoSize = True
        Me.chk利用意思_訪問入浴介護.Location = New System.Drawing.Point(10, 461)
        Me.chk利用意思_訪問入浴介護.Name = "chk利用意思_訪問入浴介護"
        Me.chk利用意思_訪問入浴介護.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_訪問入浴介護.Tag = "利用意思_訪問入浴介護,varchar"
        Me.chk利用意思_訪問入浴介護.Text = "利用意思_訪問入浴介護"
        '
        'chk利用意思_訪問看護
        '
        Me.Controls.Add(Me.chk利用意思_訪問看護)
        Me.chk利用意思_訪問看護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_訪問看護.AutoSize = True
        Me.chk利用意思_訪問看護.Location = New System.Drawing.Point(198, 461)
        Me.chk利用意思_訪問看護.Name = "chk利用意思_訪問看護"
        Me.chk利用意思_訪問看護.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_訪問看護.Tag = "利用意思_訪問看護,varchar"
        Me.chk利用意思_訪問看護.Text = "利用意思_訪問看護"
        '
        'chk利用意思_認知症対応型共同生活介護
        '
        Me.Controls.Add(Me.chk利用意思_認知症対応型共同生活介護)
        Me.chk利用意思_認知症対応型共同生活介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_認知症対応型共同生活介護.AutoSize = True
        Me.chk利用意思_認知症対応型共同生活介護.Location = New System.Drawing.Point(386, 461)
        Me.chk利用意思_認知症対応型共同生活介護.Name = "chk利用意思_認知症対応型共同生活介護"
        Me.chk利用意思_認知症対応型共同生活介護.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_認知症対応型共同生活介護.Tag = "利用意思_認知症対応型共同生活介護,varchar"
        Me.chk利用意思_認知症対応型共同生活介護.Text = "利用意思_認知症対応型共同生活介護"
        '
        'chk利用意思_通所リハ
        '
        Me.Controls.Add(Me.chk利用意思_通所リハ)
        Me.chk利用意思_通所リハ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_通所リハ.AutoSize = True
        Me.chk利用意思_通所リハ.Location = New System.Drawing.Point(574, 461)
        Me.chk利用意思_通所リハ.Name = "chk利用意思_通所リハ"
        Me.chk利用意思_通所リハ.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_通所リハ.Tag = "利用意思_通所リハ,varchar"
        Me.chk利用意思_通所リハ.Text = "利用意思_通所リハ"
        '
        'chk利用意思_通所介護
        '
        Me.Controls.Add(Me.chk利用意思_通所介護)
        Me.chk利用意思_通所介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用意思_通所介護.AutoSize = True
        Me.chk利用意思_通所介護.Location = New System.Drawing.Point(762, 461)
        Me.chk利用意思_通所介護.Name = "chk利用意思_通所介護"
        Me.chk利用意思_通所介護.Size = New System.Drawing.Size(180, 16)
        Me.chk利用意思_通所介護.Tag = "利用意思_通所介護,varchar"
        Me.chk利用意思_通所介護.Text = "利用意思_通所介護"
        '
        'chk副介護者
        '
        Me.Controls.Add(Me.chk副介護者)
        Me.chk副介護者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk副介護者.Location = New System.Drawing.Point(10, 483)
        Me.chk副介護者.Name = "chk副介護者"
        Me.chk副介護者.Size = New System.Drawing.Size(180, 16)
        Me.chk副介護者.Tag = "副介護者,varchar"
        '
        'chk外出外泊_回
        '
        Me.Controls.Add(Me.chk外出外泊_回)
        Me.chk外出外泊_回.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk外出外泊_回.Location = New System.Drawing.Point(198, 483)
        Me.chk外出外泊_回.Name = "chk外出外泊_回"
        Me.chk外出外泊_回.Size = New System.Drawing.Size(180, 16)
        Me.chk外出外泊_回.Tag = "外出外泊_回,varchar"
        '
        'chk外出外泊_期間
        '
        Me.Controls.Add(Me.chk外出外泊_期間)
        Me.chk外出外泊_期間.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk外出外泊_期間.Location = New System.Drawing.Point(386, 483)
        Me.chk外出外泊_期間.Name = "chk外出外泊_期間"
        Me.chk外出外泊_期間.Size = New System.Drawing.Size(180, 16)
        Me.chk外出外泊_期間.Tag = "外出外泊_期間,varchar"
        '
        'chk家族間の連絡網
        '
        Me.Controls.Add(Me.chk家族間の連絡網)
        Me.chk家族間の連絡網.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk家族間の連絡網.Location = New System.Drawing.Point(574, 483)
        Me.chk家族間の連絡網.Name = "chk家族間の連絡網"
        Me.chk家族間の連絡網.Size = New System.Drawing.Size(180, 16)
        Me.chk家族間の連絡網.Tag = "家族間の連絡網,varchar"
        '
        'chk家族関係
        '
        Me.Controls.Add(Me.chk家族関係)
        Me.chk家族関係.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk家族関係.Location = New System.Drawing.Point(762, 483)
        Me.chk家族関係.Name = "chk家族関係"
        Me.chk家族関係.Size = New System.Drawing.Size(180, 16)
        Me.chk家族関係.Tag = "家族関係,varchar"
        '
        'chk就労
        '
        Me.Controls.Add(Me.chk就労)
        Me.chk就労.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk就労.Location = New System.Drawing.Point(10, 505)
        Me.chk就労.Name = "chk就労"
        Me.chk就労.Size = New System.Drawing.Size(180, 16)
        Me.chk就労.Tag = "就労,varchar"
        '
        'ttb居住地域_サービス_その他
        '
        Me.Controls.Add(Me.ttb居住地域_サービス_その他)
        Me.ttb居住地域_サービス_その他.Location = New System.Drawing.Point(198, 505)
        Me.ttb居住地域_サービス_その他.Name = "ttb居住地域_サービス_その他"
        Me.ttb居住地域_サービス_その他.Size = New System.Drawing.Size(180, 16)
        Me.ttb居住地域_サービス_その他.Tag = "居住地域_サービス_その他,varchar"
        Me.ttb居住地域_サービス_その他.Text = "居住地域 サービス その他"
        '
        'chk居住地域_介護療養型医療施設
        '
        Me.Controls.Add(Me.chk居住地域_介護療養型医療施設)
        Me.chk居住地域_介護療養型医療施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_介護療養型医療施設.AutoSize = True
        Me.chk居住地域_介護療養型医療施設.Location = New System.Drawing.Point(626, 505)
        Me.chk居住地域_介護療養型医療施設.Name = "chk居住地域_介護療養型医療施設"
        Me.chk居住地域_介護療養型医療施設.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_介護療養型医療施設.Tag = "居住地域_介護療養型医療施設,varchar"
        Me.chk居住地域_介護療養型医療施設.Text = "居住地域_介護療養型医療施設"
        '
        'chk居住地域_介護老人保健施設
        '
        Me.Controls.Add(Me.chk居住地域_介護老人保健施設)
        Me.chk居住地域_介護老人保健施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_介護老人保健施設.AutoSize = True
        Me.chk居住地域_介護老人保健施設.Location = New System.Drawing.Point(10, 571)
        Me.chk居住地域_介護老人保健施設.Name = "chk居住地域_介護老人保健施設"
        Me.chk居住地域_介護老人保健施設.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_介護老人保健施設.Tag = "居住地域_介護老人保健施設,varchar"
        Me.chk居住地域_介護老人保健施設.Text = "居住地域_介護老人保健施設"
        '
        'chk居住地域_介護老人福祉施設
        '
        Me.Controls.Add(Me.chk居住地域_介護老人福祉施設)
        Me.chk居住地域_介護老人福祉施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_介護老人福祉施設.AutoSize = True
        Me.chk居住地域_介護老人福祉施設.Location = New System.Drawing.Point(198, 571)
        Me.chk居住地域_介護老人福祉施設.Name = "chk居住地域_介護老人福祉施設"
        Me.chk居住地域_介護老人福祉施設.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_介護老人福祉施設.Tag = "居住地域_介護老人福祉施設,varchar"
        Me.chk居住地域_介護老人福祉施設.Text = "居住地域_介護老人福祉施設"
        '
        'chk居住地域_住宅改修
        '
        Me.Controls.Add(Me.chk居住地域_住宅改修)
        Me.chk居住地域_住宅改修.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_住宅改修.AutoSize = True
        Me.chk居住地域_住宅改修.Location = New System.Drawing.Point(386, 571)
        Me.chk居住地域_住宅改修.Name = "chk居住地域_住宅改修"
        Me.chk居住地域_住宅改修.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_住宅改修.Tag = "居住地域_住宅改修,varchar"
        Me.chk居住地域_住宅改修.Text = "居住地域_住宅改修"
        '
        'chk居住地域_居宅療養管理指導
        '
        Me.Controls.Add(Me.chk居住地域_居宅療養管理指導)
        Me.chk居住地域_居宅療養管理指導.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_居宅療養管理指導.AutoSize = True
        Me.chk居住地域_居宅療養管理指導.Location = New System.Drawing.Point(574, 571)
        Me.chk居住地域_居宅療養管理指導.Name = "chk居住地域_居宅療養管理指導"
        Me.chk居住地域_居宅療養管理指導.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_居宅療養管理指導.Tag = "居住地域_居宅療養管理指導,varchar"
        Me.chk居住地域_居宅療養管理指導.Text = "居住地域_居宅療養管理指導"
        '
        'ttb居住地域_施設_その他
        '
        Me.Controls.Add(Me.ttb居住地域_施設_その他)
        Me.ttb居住地域_施設_その他.Location = New System.Drawing.Point(10, 593)
        Me.ttb居住地域_施設_その他.Name = "ttb居住地域_施設_その他"
        Me.ttb居住地域_施設_その他.Size = New System.Drawing.Size(180, 16)
        Me.ttb居住地域_施設_その他.Tag = "居住地域_施設_その他,varchar"
        Me.ttb居住地域_施設_その他.Text = "居住地域 施設 その他"
        '
        'chk居住地域_特定施設入所者生活介護
        '
        Me.Controls.Add(Me.chk居住地域_特定施設入所者生活介護)
        Me.chk居住地域_特定施設入所者生活介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_特定施設入所者生活介護.AutoSize = True
        Me.chk居住地域_特定施設入所者生活介護.Location = New System.Drawing.Point(438, 593)
        Me.chk居住地域_特定施設入所者生活介護.Name = "chk居住地域_特定施設入所者生活介護"
        Me.chk居住地域_特定施設入所者生活介護.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_特定施設入所者生活介護.Tag = "居住地域_特定施設入所者生活介護,varchar"
        Me.chk居住地域_特定施設入所者生活介護.Text = "居住地域_特定施設入所者生活介護"
        '
        'chk居住地域_短期入所生活介護
        '
        Me.Controls.Add(Me.chk居住地域_短期入所生活介護)
        Me.chk居住地域_短期入所生活介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_短期入所生活介護.AutoSize = True
        Me.chk居住地域_短期入所生活介護.Location = New System.Drawing.Point(626, 593)
        Me.chk居住地域_短期入所生活介護.Name = "chk居住地域_短期入所生活介護"
        Me.chk居住地域_短期入所生活介護.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_短期入所生活介護.Tag = "居住地域_短期入所生活介護,varchar"
        Me.chk居住地域_短期入所生活介護.Text = "居住地域_短期入所生活介護"
        '
        'chk居住地域_短期入所療養介護
        '
        Me.Controls.Add(Me.chk居住地域_短期入所療養介護)
        Me.chk居住地域_短期入所療養介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_短期入所療養介護.AutoSize = True
        Me.chk居住地域_短期入所療養介護.Location = New System.Drawing.Point(10, 659)
        Me.chk居住地域_短期入所療養介護.Name = "chk居住地域_短期入所療養介護"
        Me.chk居住地域_短期入所療養介護.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_短期入所療養介護.Tag = "居住地域_短期入所療養介護,varchar"
        Me.chk居住地域_短期入所療養介護.Text = "居住地域_短期入所療養介護"
        '
        'chk居住地域_福祉用具貸与
        '
        Me.Controls.Add(Me.chk居住地域_福祉用具貸与)
        Me.chk居住地域_福祉用具貸与.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_福祉用具貸与.AutoSize = True
        Me.chk居住地域_福祉用具貸与.Location = New System.Drawing.Point(198, 659)
        Me.chk居住地域_福祉用具貸与.Name = "chk居住地域_福祉用具貸与"
        Me.chk居住地域_福祉用具貸与.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_福祉用具貸与.Tag = "居住地域_福祉用具貸与,varchar"
        Me.chk居住地域_福祉用具貸与.Text = "居住地域_福祉用具貸与"
        '
        'chk居住地域_福祉用具購入
        '
        Me.Controls.Add(Me.chk居住地域_福祉用具購入)
        Me.chk居住地域_福祉用具購入.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_福祉用具購入.AutoSize = True
        Me.chk居住地域_福祉用具購入.Location = New System.Drawing.Point(386, 659)
        Me.chk居住地域_福祉用具購入.Name = "chk居住地域_福祉用具購入"
        Me.chk居住地域_福祉用具購入.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_福祉用具購入.Tag = "居住地域_福祉用具購入,varchar"
        Me.chk居住地域_福祉用具購入.Text = "居住地域_福祉用具購入"
        '
        'chk居住地域_訪問リハ
        '
        Me.Controls.Add(Me.chk居住地域_訪問リハ)
        Me.chk居住地域_訪問リハ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_訪問リハ.AutoSize = True
        Me.chk居住地域_訪問リハ.Location = New System.Drawing.Point(574, 659)
        Me.chk居住地域_訪問リハ.Name = "chk居住地域_訪問リハ"
        Me.chk居住地域_訪問リハ.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_訪問リハ.Tag = "居住地域_訪問リハ,varchar"
        Me.chk居住地域_訪問リハ.Text = "居住地域_訪問リハ"
        '
        'chk居住地域_訪問介護
        '
        Me.Controls.Add(Me.chk居住地域_訪問介護)
        Me.chk居住地域_訪問介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_訪問介護.AutoSize = True
        Me.chk居住地域_訪問介護.Location = New System.Drawing.Point(762, 659)
        Me.chk居住地域_訪問介護.Name = "chk居住地域_訪問介護"
        Me.chk居住地域_訪問介護.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_訪問介護.Tag = "居住地域_訪問介護,varchar"
        Me.chk居住地域_訪問介護.Text = "居住地域_訪問介護"
        '
        'chk居住地域_訪問入浴介護
        '
        Me.Controls.Add(Me.chk居住地域_訪問入浴介護)
        Me.chk居住地域_訪問入浴介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_訪問入浴介護.AutoSize = True
        Me.chk居住地域_訪問入浴介護.Location = New System.Drawing.Point(10, 681)
        Me.chk居住地域_訪問入浴介護.Name = "chk居住地域_訪問入浴介護"
        Me.chk居住地域_訪問入浴介護.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_訪問入浴介護.Tag = "居住地域_訪問入浴介護,varchar"
        Me.chk居住地域_訪問入浴介護.Text = "居住地域_訪問入浴介護"
        '
        'chk居住地域_訪問看護
        '
        Me.Controls.Add(Me.chk居住地域_訪問看護)
        Me.chk居住地域_訪問看護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_訪問看護.AutoSize = True
        Me.chk居住地域_訪問看護.Location = New System.Drawing.Point(198, 681)
        Me.chk居住地域_訪問看護.Name = "chk居住地域_訪問看護"
        Me.chk居住地域_訪問看護.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_訪問看護.Tag = "居住地域_訪問看護,varchar"
        Me.chk居住地域_訪問看護.Text = "居住地域_訪問看護"
        '
        'chk居住地域_認知症対応型共同生活介護
        '
        Me.Controls.Add(Me.chk居住地域_認知症対応型共同生活介護)
        Me.chk居住地域_認知症対応型共同生活介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_認知症対応型共同生活介護.AutoSize = True
        Me.chk居住地域_認知症対応型共同生活介護.Location = New System.Drawing.Point(386, 681)
        Me.chk居住地域_認知症対応型共同生活介護.Name = "chk居住地域_認知症対応型共同生活介護"
        Me.chk居住地域_認知症対応型共同生活介護.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_認知症対応型共同生活介護.Tag = "居住地域_認知症対応型共同生活介護,varchar"
        Me.chk居住地域_認知症対応型共同生活介護.Text = "居住地域_認知症対応型共同生活介護"
        '
        'chk居住地域_通所リハ
        '
        Me.Controls.Add(Me.chk居住地域_通所リハ)
        Me.chk居住地域_通所リハ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_通所リハ.AutoSize = True
        Me.chk居住地域_通所リハ.Location = New System.Drawing.Point(574, 681)
        Me.chk居住地域_通所リハ.Name = "chk居住地域_通所リハ"
        Me.chk居住地域_通所リハ.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_通所リハ.Tag = "居住地域_通所リハ,varchar"
        Me.chk居住地域_通所リハ.Text = "居住地域_通所リハ"
        '
        'chk居住地域_通所介護
        '
        Me.Controls.Add(Me.chk居住地域_通所介護)
        Me.chk居住地域_通所介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk居住地域_通所介護.AutoSize = True
        Me.chk居住地域_通所介護.Location = New System.Drawing.Point(762, 681)
        Me.chk居住地域_通所介護.Name = "chk居住地域_通所介護"
        Me.chk居住地域_通所介護.Size = New System.Drawing.Size(180, 16)
        Me.chk居住地域_通所介護.Tag = "居住地域_通所介護,varchar"
        Me.chk居住地域_通所介護.Text = "居住地域_通所介護"
        '
        'chk散歩
        '
        Me.Controls.Add(Me.chk散歩)
        Me.chk散歩.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk散歩.Location = New System.Drawing.Point(10, 703)
        Me.chk散歩.Name = "chk散歩"
        Me.chk散歩.Size = New System.Drawing.Size(180, 16)
        Me.chk散歩.Tag = "散歩,varchar"
        '
        'ttb特記事項1
        '
        Me.Controls.Add(Me.ttb特記事項1)
        Me.ttb特記事項1.Location = New System.Drawing.Point(198, 703)
        Me.ttb特記事項1.Name = "ttb特記事項1"
        Me.ttb特記事項1.Size = New System.Drawing.Size(420, 60)
        Me.ttb特記事項1.Tag = "特記事項1,varchar"
        '
        'ttb特記事項2
        '
        Me.Controls.Add(Me.ttb特記事項2)
        Me.ttb特記事項2.Location = New System.Drawing.Point(10, 769)
        Me.ttb特記事項2.Name = "ttb特記事項2"
        Me.ttb特記事項2.Size = New System.Drawing.Size(420, 60)
        Me.ttb特記事項2.Tag = "特記事項2,varchar"
        '
        'ttb特記事項3
        '
        Me.Controls.Add(Me.ttb特記事項3)
        Me.ttb特記事項3.Location = New System.Drawing.Point(438, 769)
        Me.ttb特記事項3.Name = "ttb特記事項3"
        Me.ttb特記事項3.Size = New System.Drawing.Size(420, 60)
        Me.ttb特記事項3.Tag = "特記事項3,varchar"
        '
        'ttb特記事項4
        '
        Me.Controls.Add(Me.ttb特記事項4)
        Me.ttb特記事項4.Location = New System.Drawing.Point(10, 835)
        Me.ttb特記事項4.Name = "ttb特記事項4"
        Me.ttb特記事項4.Size = New System.Drawing.Size(420, 60)
        Me.ttb特記事項4.Tag = "特記事項4,varchar"
        '
        'ttb特記事項5
        '
        Me.Controls.Add(Me.ttb特記事項5)
        Me.ttb特記事項5.Location = New System.Drawing.Point(438, 835)
        Me.ttb特記事項5.Name = "ttb特記事項5"
        Me.ttb特記事項5.Size = New System.Drawing.Size(420, 60)
        Me.ttb特記事項5.Tag = "特記事項5,varchar"
        '
        'ttb特記事項6
        '
        Me.Controls.Add(Me.ttb特記事項6)
        Me.ttb特記事項6.Location = New System.Drawing.Point(10, 901)
        Me.ttb特記事項6.Name = "ttb特記事項6"
        Me.ttb特記事項6.Size = New System.Drawing.Size(420, 60)
        Me.ttb特記事項6.Tag = "特記事項6,varchar"
        '
        'chk社会資源の利用方法
        '
        Me.Controls.Add(Me.chk社会資源の利用方法)
        Me.chk社会資源の利用方法.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk社会資源の利用方法.Location = New System.Drawing.Point(438, 901)
        Me.chk社会資源の利用方法.Name = "chk社会資源の利用方法"
        Me.chk社会資源の利用方法.Size = New System.Drawing.Size(180, 16)
        Me.chk社会資源の利用方法.Tag = "社会資源の利用方法,varchar"
        '
        'chk社会資源の利用費用
        '
        Me.Controls.Add(Me.chk社会資源の利用費用)
        Me.chk社会資源の利用費用.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk社会資源の利用費用.Location = New System.Drawing.Point(626, 901)
        Me.chk社会資源の利用費用.Name = "chk社会資源の利用費用"
        Me.chk社会資源の利用費用.Size = New System.Drawing.Size(180, 16)
        Me.chk社会資源の利用費用.Tag = "社会資源の利用費用,varchar"
        '
        'chk福祉用具の充足度
        '
        Me.Controls.Add(Me.chk福祉用具の充足度)
        Me.chk福祉用具の充足度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk福祉用具の充足度.Location = New System.Drawing.Point(10, 967)
        Me.chk福祉用具の充足度.Name = "chk福祉用具の充足度"
        Me.chk福祉用具の充足度.Size = New System.Drawing.Size(180, 16)
        Me.chk福祉用具の充足度.Tag = "福祉用具の充足度,varchar"
        '
        'chk福祉用具の利用
        '
        Me.Controls.Add(Me.chk福祉用具の利用)
        Me.chk福祉用具の利用.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk福祉用具の利用.Location = New System.Drawing.Point(198, 967)
        Me.chk福祉用具の利用.Name = "chk福祉用具の利用"
        Me.chk福祉用具の利用.Size = New System.Drawing.Size(180, 16)
        Me.chk福祉用具の利用.Tag = "福祉用具の利用,varchar"
        '
        'chk精神的負担感
        '
        Me.Controls.Add(Me.chk精神的負担感)
        Me.chk精神的負担感.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk精神的負担感.Location = New System.Drawing.Point(386, 967)
        Me.chk精神的負担感.Name = "chk精神的負担感"
        Me.chk精神的負担感.Size = New System.Drawing.Size(180, 16)
        Me.chk精神的負担感.Tag = "精神的負担感,varchar"
        '
        'chk経済的負担感
        '
        Me.Controls.Add(Me.chk経済的負担感)
        Me.chk経済的負担感.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経済的負担感.Location = New System.Drawing.Point(574, 967)
        Me.chk経済的負担感.Name = "chk経済的負担感"
        Me.chk経済的負担感.Size = New System.Drawing.Size(180, 16)
        Me.chk経済的負担感.Tag = "経済的負担感,varchar"
        '
        'chk老人クラブの参加
        '
        Me.Controls.Add(Me.chk老人クラブの参加)
        Me.chk老人クラブの参加.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk老人クラブの参加.Location = New System.Drawing.Point(762, 967)
        Me.chk老人クラブの参加.Name = "chk老人クラブの参加"
        Me.chk老人クラブの参加.Size = New System.Drawing.Size(180, 16)
        Me.chk老人クラブの参加.Tag = "老人クラブの参加,varchar"
        '
        'chk育児
        '
        Me.Controls.Add(Me.chk育児)
        Me.chk育児.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk育児.Location = New System.Drawing.Point(10, 989)
        Me.chk育児.Name = "chk育児"
        Me.chk育児.Size = New System.Drawing.Size(180, 16)
        Me.chk育児.Tag = "育児,varchar"
        '
        'chk買物
        '
        Me.Controls.Add(Me.chk買物)
        Me.chk買物.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk買物.Location = New System.Drawing.Point(198, 989)
        Me.chk買物.Name = "chk買物"
        Me.chk買物.Size = New System.Drawing.Size(180, 16)
        Me.chk買物.Tag = "買物,varchar"
        '
        'chk趣味
        '
        Me.Controls.Add(Me.chk趣味)
        Me.chk趣味.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk趣味.Location = New System.Drawing.Point(386, 989)
        Me.chk趣味.Name = "chk趣味"
        Me.chk趣味.Size = New System.Drawing.Size(180, 16)
        Me.chk趣味.Tag = "趣味,varchar"
        '
        'chk身体的負担感
        '
        Me.Controls.Add(Me.chk身体的負担感)
        Me.chk身体的負担感.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk身体的負担感.Location = New System.Drawing.Point(574, 989)
        Me.chk身体的負担感.Name = "chk身体的負担感"
        Me.chk身体的負担感.Size = New System.Drawing.Size(180, 16)
        Me.chk身体的負担感.Tag = "身体的負担感,varchar"
        '
        'chk面会の頻度_回
        '
        Me.Controls.Add(Me.chk面会の頻度_回)
        Me.chk面会の頻度_回.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk面会の頻度_回.Location = New System.Drawing.Point(762, 989)
        Me.chk面会の頻度_回.Name = "chk面会の頻度_回"
        Me.chk面会の頻度_回.Size = New System.Drawing.Size(180, 16)
        Me.chk面会の頻度_回.Tag = "面会の頻度_回,varchar"
        '
        'chk面会の頻度_期間
        '
        Me.Controls.Add(Me.chk面会の頻度_期間)
        Me.chk面会の頻度_期間.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk面会の頻度_期間.Location = New System.Drawing.Point(10, 1011)
        Me.chk面会の頻度_期間.Name = "chk面会の頻度_期間"
        Me.chk面会の頻度_期間.Size = New System.Drawing.Size(180, 16)
        Me.chk面会の頻度_期間.Tag = "面会の頻度_期間,varchar"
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
    Friend WithEvents ttbその他の活動 As TelmeVik.TransTextbox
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
