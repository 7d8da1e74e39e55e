''' <summary>
''' Dialog for editing the four status labels tied to the black, blue, green and red text colours.
''' On load they are read from M_初期値情報 into text boxes, OK writes them back and Cancel closes
''' without writing.
''' </summary>
Public Class d文字色説明設定

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Saving runs before DialogResult is set, so the caller sees OK only after the write.
        writeDB値()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub d文字色説明設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        readDB値()
    End Sub

#Region "データセットの読み込みと書き込み"
    'データセットの読み込み
    Private Sub readDB値()

        With fc.AdoObj_Seq
            .GetRs_SelectAll("M_初期値情報", "", "")
            If Not .EOF Then

                ' An empty stored value falls back to a default label, e.g. an empty 日常業務_黒 shows
                ' 通常, and that default is what gets saved on OK.
                Me.txt_黒色.Text = IIf("" = .GetString("日常業務_黒"), "通常", .GetString("日常業務_黒"))
                Me.txt_青色.Text = IIf("" = .GetString("日常業務_青"), "調整中", .GetString("日常業務_青"))
                Me.txt_緑色.Text = IIf("" = .GetString("日常業務_緑"), "連絡待ち", .GetString("日常業務_緑"))
                Me.txt_赤色.Text = IIf("" = .GetString("日常業務_赤"), "担当者要確認", .GetString("日常業務_赤"))
            End If

        End With

    End Sub

    'データセットへの書き込み
    Private Sub writeDB値()

        With fc.AdoObj_Upd
            .GetRs_Update("M_初期値情報", "[更新キー] Is Not Null")
            ' The fields are set and committed only when the filtered query returned a record.
            If Not .EOF Then

                'UPDATE時
                .SetString("日常業務_黒", Me.txt_黒色.Text)
                .SetString("日常業務_青", Me.txt_青色.Text)
                .SetString("日常業務_緑", Me.txt_緑色.Text)
                .SetString("日常業務_赤", Me.txt_赤色.Text)
                .Update()

            End If

        End With

    End Sub

#End Region

End Class
