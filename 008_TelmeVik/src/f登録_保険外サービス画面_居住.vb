''' <summary>
''' 料金情報 (residence paid services, page 1 of 保険外サービス): the list of masters on the left, the
''' chosen master's fields on the right, bound by Tag to M_登録情報_居住サービス.
''' </summary>
Public Class f登録_保険外サービス画面_居住
    Inherits Form

    Friend WithEvents My登録情報_保険外サービスPageButton1 As New My登録情報_保険外サービスPageButton With {.Location = New Point(34, 48), .Size = New Size(875, 42)}
    Friend WithEvents lbl登録件数 As New Label With {.Location = New Point(300, 100), .AutoSize = True}
    Friend WithEvents lst有料サービス As New MyGradSelectList With {.Location = New Point(40, 120), .Size = New Size(400, 500)}
    ''' <summary>
    ''' The code and name boxes are kept as fields, while the other detail controls are created
    ''' inline in New. Every detail Tag gives the column name, then its SQL type, and check boxes
    ''' add further parts.
    ''' </summary>
    Friend WithEvents txt課金コード As New TextBox With {.Tag = "課金コード,varchar"}
    Friend WithEvents txt課金名称 As New TextBox With {.Tag = "課金名称,varchar"}
    Friend WithEvents btn新規 As New Button With {.Tag = "新規", .Text = "新規", .Location = New Point(680, 600), .Size = New Size(90, 30)}
    Friend WithEvents btn保存 As New Button With {.Tag = "保存", .Text = "保存", .Location = New Point(780, 600), .Size = New Size(90, 30)}
    Friend WithEvents btn削除 As New Button With {.Tag = "削除", .Text = "削除", .Location = New Point(880, 600), .Size = New Size(90, 30)}

    Public Sub New()
        Me.Text = "f登録_保険外サービス画面_居住"
        Me.FormBorderStyle = FormBorderStyle.None
        Me.ClientSize = New Size(1014, 664)
        Me.BackColor = Color.White
        ' The fixed controls are added first. The detail rows are then added one at a time as 行
        ' lays them out.
        Me.Controls.AddRange(New Control() {My登録情報_保険外サービスPageButton1, New Label With {.Text = "料金情報", .Location = New Point(40, 100), .AutoSize = True},
                                             lbl登録件数, lst有料サービス, btn新規, btn保存, btn削除})
        ' y is captured by 行 and grows by 26 on each call, so rows stack in call order from the
        ' top of the list. For example, the third row, 名称カナ, sits at y 172 and its caption at 175.
        Dim y As Integer = 120
        Dim 行 = Sub(caption As String, c As Control)
                    Me.Controls.Add(New Label With {.Text = caption, .Location = New Point(470, y + 3), .AutoSize = True})
                    c.Location = New Point(640, y)
                    ' A check box moves into the caption column at x 470 and sizes itself to its
                    ' text, so its own Text serves as the caption.
                    If TypeOf c Is CheckBox Then c.Location = New Point(470, y) : CType(c, CheckBox).AutoSize = True
                    ' Controls narrower than 120 are widened to 160. Wider ones keep their width,
                    ' such as the 300-wide invoice-name box, and check boxes are not resized here.
                    If c.Width < 120 AndAlso Not TypeOf c Is CheckBox Then c.Width = 160
                    Me.Controls.Add(c)
                    y += 26
                End Sub
        行("コード", txt課金コード)
        行("名称", txt課金名称)
        行("名称カナ", New TextBox With {.Tag = "名称カナ,varchar"})
        行("請求書用の名称", New TextBox With {.Tag = "利用者請求書用課金名称,varchar", .Width = 300})
        行("課金単位", Combo("課金単位,varchar", "1.月単位", "2.日単位", "3.随時"))
        行("料金計算単位", Combo("料金計算単位,varchar", "1.固定", "2.指定"))
        行("金額", New TextBox With {.Tag = "金額,int"})
        行("日割り単価", New TextBox With {.Tag = "日割り単価,int"})
        行("", New CheckBox With {.Tag = "初期値あり,varchar,1", .Text = "初期値あり（料金計算単位が指定のとき）"})
        行("初期値の金額", New TextBox With {.Tag = "デフォルト金額,int"})
        ' Combo makes a fixed list. Switching this one to DropDown lets a service type other than
        ' the blank or 5 be typed in.
        Dim cmbサービス種類 As ComboBox = Combo("対象_サービス種類,varchar", "", "5")
        cmbサービス種類.DropDownStyle = ComboBoxStyle.DropDown
        行("サービス種類", cmbサービス種類)
        行("社会福祉法人軽減", Combo("社会福祉法人軽減の対象とする,varchar", "1.なし", "2.あり"))
        行("表示順", New TextBox With {.Tag = "表示順SEQ番号,int"})
        行("", New CheckBox With {.Tag = "前月から複写の対象とする,varchar,1", .Text = "前月から複写の対象とする（月単位）"})
        行("", New CheckBox With {.Tag = "日単位の翌月以降への一括複写対象とする,varchar,1", .Text = "翌月以降へ一括複写の対象とする（日単位）"})
        行("", New CheckBox With {.Tag = "回数を印刷しない,varchar,1", .Text = "回数を印刷しない"})
        行("", New CheckBox With {.Tag = "金額を表示しない,varchar,1", .Text = "金額を表示しない"})
        行("", New CheckBox With {.Tag = "有効フラグ,varchar,1,反", .Text = "無効"})
    End Sub

    ''' <summary>
    ''' Each item becomes a cComboData whose two values are both the full item text, number prefix
    ''' included, for example "1.月単位". The items keep the order they are passed in.
    ''' </summary>
    Private Shared Function Combo(ByVal tag As String, ByVal ParamArray items() As String) As ComboBox
        Dim c As New ComboBox With {.Tag = tag, .DropDownStyle = ComboBoxStyle.DropDownList}
        c.Items.AddRange(items.Select(Function(i) New cComboData(i, i)).ToArray())
        Return c
    End Function
End Class
