''' <summary>
''' Dialog for the billing print options: on load it copies the saved flags from PropIni into its
''' radio buttons and checkboxes and hides option groups that the records in ListRecord make
''' irrelevant. The change button writes every control back into PropIni, stores the chosen request
''' date in PropRes, sets IsOk and closes. Cancel closes without writing anything. The caller must
''' fill ListRecord before the form loads and should read IsOk after it closes.
''' </summary>
Public Class Dlg印刷設定
    ''' <summary>
    ''' Only the change button sets this to True, so it stays False on cancel or when the window is
    ''' closed from its title bar.
    ''' </summary>
    Public IsOk As Boolean = False
    ''' <summary>
    ''' Read only during Load. If the list is empty, both checks return True, so the summary,
    ''' style-11 and style-2 groups are all hidden.
    ''' </summary>
    Public ListRecord As New List(Of cListRecord)

    ''' <summary>
    ''' Every option is overwritten, including those in hidden groups, which keep the values loaded
    ''' from PropIni.
    ''' </summary>
    Private Sub btn戻る_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn変更.Click
        PropRes.DlgSeikyuDate = date請求日._My日付
        If Me.rb番号位置_右.Checked = True Then
            PropIni.Print請求_様式番号位置_右 = True
        Else
            PropIni.Print請求_様式番号位置_右 = False
        End If
        If rb五十音順.Checked = True Then
            PropIni.Print請求_五十音ソート = True
        Else
            PropIni.Print請求_五十音ソート = False
        End If
        If Me.chk様式二分割.Checked = True Then
            PropIni.Print請求_様式二一覧分割 = True
        Else
            PropIni.Print請求_様式二一覧分割 = False
        End If
        If Me.chk事業所分割.Checked = True Then
            PropIni.Print請求_様式二事業所分割 = True
        Else
            PropIni.Print請求_様式二事業所分割 = False
        End If
        If Me.chk委託作成時印刷.Checked = True Then
            PropIni.Print請求_様式十一_委託時印刷 = True
        Else
            PropIni.Print請求_様式十一_委託時印刷 = False
        End If
        If Me.chk11一覧包括ソート.Checked = True Then
            PropIni.Print請求_様式十一一覧_包括ソート = True
        Else
            PropIni.Print請求_様式十一一覧_包括ソート = False
        End If
        If Me.rb総括票_利用者.Checked = True Then
            PropIni.Print請求_総括表枚数Is件数 = True
        Else
            PropIni.Print請求_総括表枚数Is件数 = False
        End If
        PropIni.Print請求_ページ数が１枚のときページ数を表記しない = Me.chkページ番号を表記しない.Checked
        Me.IsOk = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Scans the whole list with no early exit and returns False if any record carries 8222.
    ''' </summary>
    Private Function Is給付管理なし(ByVal ListRecord As System.Collections.Generic.List(Of cListRecord)) As Boolean
        Dim ret As Boolean = True
        For Each rec As cListRecord In ListRecord
            Select Case rec.交換情報識別番号
                Case 8222
                    '給付管理
                    ret = False
            End Select
        Next
        Return ret
    End Function
    ''' <summary>
    ''' Same pattern: any record with 7131 or 7132 makes the result False.
    ''' </summary>
    Private Function Is様式二なし(ByVal ListRecord As System.Collections.Generic.List(Of cListRecord)) As Boolean
        Dim ret As Boolean = True
        For Each rec As cListRecord In ListRecord
            '予定、実績があればFalse
            If rec.交換情報識別番号 = 7131 Or rec.交換情報識別番号 = 7132 Then
                ret = False
            End If
        Next
        Return ret
    End Function
    Private Sub Dlg印刷設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The date starts at the current time on every load and is not read back from
        ' PropRes.DlgSeikyuDate.
        Me.date請求日._My日付 = Now
        If PropIni.Print請求_五十音ソート = True Then
            rb五十音順.Checked = True
        Else
            rb被保険者証番号順.Checked = True
        End If
        If PropIni.Print請求_様式番号位置_右 = True Then
            Me.rb番号位置_右.Checked = True
        Else
            Me.rb番号位置_左.Checked = True
        End If
        If PropIni.Print請求_様式二一覧分割 = True Then
            chk様式二分割.Checked = True
        Else
            chk様式二分割.Checked = False
        End If
        If PropIni.Print請求_様式二事業所分割 = True Then
            chk事業所分割.Checked = True
        Else
            chk事業所分割.Checked = False
        End If
        ' Only the split checkbox is hidden. Its loaded value is still saved by the change button.
        If PropRes.Is様式二_証明書 = True Or PropRes.Is様式七_証明書 = True Then
            chk様式二分割.Visible = False
        End If
        If PropIni.Print請求_様式十一_委託時印刷 = True Then
            Me.chk委託作成時印刷.Checked = True
        Else
            Me.chk委託作成時印刷.Checked = False
        End If
        If PropIni.Print請求_様式十一一覧_包括ソート = True Then
            Me.chk11一覧包括ソート.Checked = True
        Else
            Me.chk11一覧包括ソート.Checked = False
        End If
        If PropIni.Print請求_総括表枚数Is件数 = True Then
            Me.rb総括票_利用者.Checked = True
            Me.rb総括票_サービス.Checked = False
        Else
            Me.rb総括票_サービス.Checked = True
            Me.rb総括票_利用者.Checked = False
        End If
        '給付管理なしなら総括表設定は表示しない
        If Is給付管理なし(Me.ListRecord) = True Then
            Me.gb総括票.Visible = False
            Me.gb様式11設定.Visible = False
        End If
        '様式二なしなら様式二設定は表示しない
        If Is様式二なし(Me.ListRecord) = True Then
            gb様式2設定.Visible = False
        End If
        chkページ番号を表記しない.Checked = PropIni.Print請求_ページ数が１枚のときページ数を表記しない

    End Sub
    Public Sub New()

        ' この呼び出しはデザイナー で必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' PropIni and PropRes are left untouched here.
    ''' </summary>
    Private Sub btnキャンセル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnキャンセル.Click
        Me.Close()
    End Sub
End Class
