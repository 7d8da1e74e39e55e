''' <summary>
''' Login-user settings of one staff member (ﾛｸﾞｲﾝﾕｰｻﾞｰ設定): the password and one check box for each
''' permission of cデータ_ユーザログイン, bound by Tag to the staff table's columns. Only staff given
''' a permission here can be chosen at login and in the staff-assignment lists.
''' </summary>
Public Class f登録_ユーザログイン
    Inherits Form

    Friend WithEvents lbl職員 As New Label With {.Location = New Point(40, 60), .Size = New Size(500, 20), .Font = New Font("ＭＳ ゴシック", 11.0!, FontStyle.Bold)}
    Friend WithEvents txt職員コード As New TextBox With {.Tag = "職員コード,varchar", .Visible = False}
    Friend WithEvents txtパスワード As New TextBox With {.Tag = "パスワード,varchar", .Location = New Point(130, 92), .Size = New Size(160, 19), .PasswordChar = "*"c}
    Friend WithEvents chk権限_Admin As New CheckBox With {.Tag = "権限_Admin,varchar,1", .Text = "システム管理者権限", .Location = New Point(320, 92), .AutoSize = True}
    Friend WithEvents btn保存 As New Button With {.Tag = "保存", .Text = "保存", .Location = New Point(880, 600), .Size = New Size(90, 30)}

    ''' <summary>
    ''' Group title, then (column, caption) of each permission. The service-provision mode has no box
    ''' of its own: it follows the service kinds allowed (set on save).
    ''' </summary>
    Private Shared ReadOnly m権限グループ As String()() = {
        New String() {"動作モード", "権限_居宅介護支援版", "居宅介護支援", "権限_高齢者専用住宅版", "居住"},
        New String() {"サービス提供の対象", "権限_訪問介護", "訪問介護", "権限_訪問入浴", "訪問入浴", "権限_訪問看護", "訪問看護", "権限_訪問リハ", "訪問リハ",
                      "権限_通所介護", "通所介護", "権限_通所リハ", "通所リハ", "権限_福祉用具", "福祉用具", "権限_療養指導", "療養指導", "権限_夜間訪問", "夜間訪問",
                      "権限_認知通所", "認知症通所", "権限_小規模多", "小規模多機能", "権限_定期巡回随時訪問介護看護", "定期巡回随時", "権限_複合型サービス", "複合型サービス"},
        New String() {"機能", "権限_利用者情報機能", "利用者情報", "権限_各種登録機能", "各種登録情報", "権限_職員情報機能", "職員情報", "権限_請求機能", "請求",
                      "権限_請求機能_支援のみ", "請求（支援のみ）", "権限_請求機能_提供のみ", "請求（提供のみ）", "権限_加減算設定", "加減算設定",
                      "権限_マスタ管理", "マスタ管理", "権限_事業所予定表更新機能", "事業所予定表の更新", "権限_Helper_Admin", "ヘルパーアサイン管理"},
        New String() {"居住", "権限_居住者情報", "居住者情報", "権限_入居状況管理", "入居状況管理", "権限_健康管理", "健康管理", "権限_利用管理", "利用管理"},
        New String() {"統計情報・設定現況・推移グラフ", "権限_統計情報_利用者情報", "統計：利用者情報", "権限_統計情報_アセスメント", "統計：アセスメント",
                      "権限_統計情報_スケジュール実績", "統計：スケジュール実績", "権限_統計情報_各種登録情報", "統計：各種登録情報",
                      "権限_設定現況_サービス計画", "現況：サービス計画", "権限_設定現況_月間スケジュール", "現況：月間スケジュール",
                      "権限_設定現況_スケジュール実績", "現況：スケジュール実績", "権限_推移グラフ_利用者別", "推移：利用者別",
                      "権限_推移グラフ_事業者別", "推移：事業者別", "権限_推移グラフ_自社実績推移", "推移：自社実績"}}

    Public Sub New()
        Me.Text = "f登録_ユーザログイン"
        Me.FormBorderStyle = FormBorderStyle.None
        Me.ClientSize = New Size(1014, 664)
        Me.BackColor = Color.White
        Me.Controls.AddRange(New Control() {lbl職員, txt職員コード, New Label With {.Text = "パスワード", .Location = New Point(40, 95), .AutoSize = True},
                                             txtパスワード, chk権限_Admin, btn保存})
        Dim x As Integer = 40, y As Integer = 130
        For Each g In m権限グループ
            Dim rows As Integer = (g.Length \ 2 + 2) \ 3
            Dim grp As New GroupBox With {.Text = g(0), .Location = New Point(x, y), .Size = New Size(460, 24 + rows * 22)}
            For i As Integer = 1 To g.Length - 1 Step 2
                Dim n As Integer = i \ 2
                grp.Controls.Add(New CheckBox With {.Name = "chk" & g(i), .Tag = g(i) & ",varchar,1", .Text = g(i + 1), .AutoSize = True,
                                                    .Location = New Point(10 + (n Mod 3) * 148, 20 + (n \ 3) * 22)})
            Next
            Me.Controls.Add(grp)
            y += grp.Height + 8
            If y > 480 Then x = 520 : y = 130
        Next
    End Sub
End Class
