' Merges benefit-management data from before and after April 2012. The handler asks the user to
' confirm, opens the merge dialog with the client form's output choice, and copies the chosen
' destination back to the form. It then marks the output as merged and calls the
' select-destination output handler. Settings and the pre-April lists pass through shared members
' of the dialog type, so Cancel clears those lists.
Partial Public Class c画面_国保連or包括
    Inherits c画面_基本


    Private Sub クライアントForm_btn給付管理票の結合_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Offsets of -1 and 0 from April 2012 give the previous month and April itself as era
        ' year-month labels.
        Dim yyyy_yuugai_mm As String = fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(New DateTime(2012, 4, 1), -1), False)
        Dim yyyy_mm As String = fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(New DateTime(2012, 4, 1), 0), False)

        Dim msg As String = "この処理は、" & yyyy_yuugai_mm & "以前と" & yyyy_mm & "以降の" & vbCr _
                        & "給付管理データの結合を行います。" & vbCr & vbCr _
                        & "　※ この処理の前にFirstCareVer4において" & vbCr _
                        & "　　 " & yyyy_yuugai_mm & "以前の給付管理データを作成済みでな" & vbCr _
                        & "　　 ければいけません。" & vbCr & vbCr _
                        & "給付管理データの結合を行いますか？"

        Select Case MsgBox(msg, MsgBoxStyle.YesNo)
            Case MsgBoxResult.No
                Exit Sub
        End Select

        Dim f As New d給付管理票の結合1
        d給付管理票の結合1.Is包括支援センター請求画面 = mIs包括支援_データ出力
        f.radioフロッピィ.Checked = クライアントForm.radioMOフロッピィ.Checked
        f.radio国保連伝送データ.Checked = クライアントForm.radio国保連伝送ソフトへ引継ぎ.Checked
        f.radioでんそう君ソフトへ引き継ぎ.Checked = クライアントForm.radioでんそう君ソフトへ引き継ぎ.Checked
        f.でんそう君フォルダ = Me.getでんそう君フォルダ名()
        Select Case f.ShowDialog(クライアントForm)
            Case Windows.Forms.DialogResult.Cancel
                d給付管理票の結合1.三月以前分_でんそう君用_計画費や明細書_リスト = New List(Of String)
                d給付管理票の結合1.三月以前_給付管理データ_ファイル名_リスト = New List(Of String)
                f.Dispose()
                Exit Sub
        End Select

        If f.radio国保連伝送データ.Checked = True Then
            ' If the internet-billing variant is already selected, it counts as transmission and
            ' stays selected.
            Select Case True
                Case クライアントForm.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked = True
                    '何もしない
                Case Else
                    クライアントForm.radio国保連伝送ソフトへ引継ぎ.Checked = True
            End Select
        ElseIf f.radioフロッピィ.Checked = True Then
            クライアントForm.radioMOフロッピィ.Checked = True

        ElseIf f.radioでんそう君ソフトへ引き継ぎ.Checked = True Then
            クライアントForm.radioでんそう君ソフトへ引き継ぎ.Checked = True
        End If
        f.Dispose()

        ' sender is Nothing when this is called from code.
        If mIs包括支援_データ出力 = False AndAlso sender IsNot Nothing Then
            CType(sender, Button).Enabled = False
        End If

        ' The flag is set before the output handler runs so that the handler sees it; when CD-R is
        ' selected, nothing is output here and the flag is cleared.
        mIs給付管理マージ後の出力 = True

        If クライアントForm.radioCD_R用データ作成.Checked = True Then
            mIs給付管理マージ後の出力 = False
        Else
            クライアントForm_btn選択先へ出力_Click(sender, e)
        End If

    End Sub


End Class
