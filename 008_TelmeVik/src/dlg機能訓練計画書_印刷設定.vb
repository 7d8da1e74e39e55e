Public Class dlg機能訓練計画書_印刷設定
    '------------------------------------------------------------------------------------------------
    '変数


    '★利用者
    Public FK_利用者 As String

    Dim m初期値_文章_利用者同意欄 As String = "上記の内容について説明を受け、同意しました。"
    Dim m初期値_文章_交付欄 As String = "上記の内容について説明を受け、同意しました。"


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim mAdo As cAdo
        Dim b初期値を更新する As Boolean = False

        ' A cleared box reverts to the built-in sentence before comparing, so an empty sentence is
        ' never saved as the default.
        If txt利用者同意欄の文書.Text = "" Then
            txt利用者同意欄の文書.Text = m初期値_文章_利用者同意欄
        End If
        If Not txt利用者同意欄の文書.Text = mCashManager.m初期値情報.機能訓練計画書_利用者同意欄文章 Then
            mCashManager.m初期値情報.機能訓練計画書_利用者同意欄文章 = txt利用者同意欄の文書.Text
            b初期値を更新する = True
        End If

        If txt交付欄の文書.Text = "" Then
            txt交付欄の文書.Text = m初期値_文章_交付欄
        End If
        If Not txt交付欄の文書.Text = mCashManager.m初期値情報.機能訓練計画書_交付欄文章 Then
            mCashManager.m初期値情報.機能訓練計画書_交付欄文章 = txt交付欄の文書.Text
            b初期値を更新する = True
        End If

        ' Writes only when a sentence differs from the cached default.
        If b初期値を更新する Then
            ' Doubling single quotes keeps the key a valid SQL literal; the updated cached
            ' defaults are written to the matching M_初期値情報 rows.
            Dim i初期値情報 As New SelectUpdate("M_初期値情報", "[更新キー] = '" & Replace(mCashManager.m初期値情報.更新キー, "'", "''") & "'", AdoObj_Upd)

            For Each mAdo In i初期値情報
                mCashManager.m初期値情報.SaveData_Ado(mAdo, False)
            Next
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub dlg機能訓練計画書_印刷設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '★利用者
        lbl利用者.Text = mCashManager.Get利用者情報(FK_利用者).simei

        txt利用者同意欄の文書.Text = mCashManager.m初期値情報.機能訓練計画書_利用者同意欄文章
        If txt利用者同意欄の文書.Text = "" Then
            txt利用者同意欄の文書.Text = m初期値_文章_利用者同意欄
        End If
        txt交付欄の文書.Text = mCashManager.m初期値情報.機能訓練計画書_交付欄文章
        If txt交付欄の文書.Text = "" Then
            txt交付欄の文書.Text = m初期値_文章_交付欄
        End If

        ' The date starts at today on every open.
        date枠外作成年月日._My日付 = d日付関係.当日()
    End Sub
End Class
