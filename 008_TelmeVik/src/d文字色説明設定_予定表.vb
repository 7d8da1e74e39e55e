''' <summary>
''' Lets the user edit the meaning of the four schedule text colours (black, blue, green, red),
''' stored as columns of the M_初期値情報 table. Loading reads the first record into the text boxes, OK
''' writes the boxes back and then closes, and Cancel closes without saving.
''' </summary>
Public Class d文字色説明設定_予定表

    '[ OK ] ボタン
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Call writeDB値()

        [DialogResult] = DialogResult.OK
        Me.Close()
    End Sub

    '[ キャンセル ] ボタン
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        [DialogResult] = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub d文字色説明設定_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call readDB値()

    End Sub


    Private Sub readDB値()
        With fc.AdoObj_Seq
            .GetRs_SelectAll("M_初期値情報", "", "")
            If (.EOF = False) Then
                ' A blank stored value shows a default instead, e.g. an empty 予定表_黒 shows 通常.
                Me.txt_黒色.Text = IIf("" = .GetString("予定表_黒"), "通常", .GetString("予定表_黒"))
                Me.txt_青色.Text = IIf("" = .GetString("予定表_青"), "調整中", .GetString("予定表_青"))
                Me.txt_緑色.Text = IIf("" = .GetString("予定表_緑"), "連絡待ち", .GetString("予定表_緑"))
                Me.txt_赤色.Text = IIf("" = .GetString("予定表_赤"), "担当者要確認", .GetString("予定表_赤"))
            End If
        End With
    End Sub

    Private Sub writeDB値()
        With fc.AdoObj_Upd
            ' If no row has a non-null 更新キー, nothing is saved, yet OK still returns
            ' DialogResult.OK.
            .GetRs_Update("M_初期値情報", "[更新キー] Is Not Null")
            If (.EOF = False) Then
                ' A cleared box is stored empty and so reads back as its default.
                .SetString("予定表_黒", Me.txt_黒色.Text)
                .SetString("予定表_青", Me.txt_青色.Text)
                .SetString("予定表_緑", Me.txt_緑色.Text)
                .SetString("予定表_赤", Me.txt_赤色.Text)
                .Update()
            End If
        End With

    End Sub

End Class
