Imports System.Windows.Forms
Imports TelmeVik
Imports Xunit

<Xunit.Collection("WinForms")>
Public Class ScreenTests

    Private Shared Function Def(ByVal tag As String) As cサイドボタン_定義
        Return New cサイドボタン_定義(tag & "【表示】", tag, tag, tag,
                                  en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_基本, 0, &HFF,
                                  en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0,
                                  en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0)
    End Function

    ''' <summary>The side-button dialog opens on the button's current shortcut and OK returns the one chosen.</summary>
    <Fact>
    Public Sub SideButtonDialog_SeedsCurrentAndReturnsChosenTag()
        Using dlg As New dlgサイドボタンの設定(New List(Of cサイドボタン_定義) From {Def("基本情報"), Def("経過記録"), Def("事業所情報")})
            dlg.定義済み_機能 = "経過記録"
            dlg.Show()
            Dim lst = DirectCast(dlg.Controls.Find("lst機能", True)(0), ListBox)
            Assert.Equal(1, lst.SelectedIndex)

            lst.SelectedIndex = 2
            DirectCast(dlg.Controls.Find("OK_Button", True)(0), Button).PerformClick()
            Assert.Equal(DialogResult.OK, dlg.DialogResult)
            Assert.Equal("事業所情報", dlg.定義済み_機能)
        End Using
    End Sub

    ''' <summary>A tag that no shortcut has leaves nothing selected, so OK stays disabled.</summary>
    <Fact>
    Public Sub SideButtonDialog_UnknownTagSelectsNothing()
        Using dlg As New dlgサイドボタンの設定(New List(Of cサイドボタン_定義) From {Def("基本情報")})
            dlg.定義済み_機能 = "無い機能"
            dlg.Show()
            Assert.Equal(-1, DirectCast(dlg.Controls.Find("lst機能", True)(0), ListBox).SelectedIndex)
            Assert.False(DirectCast(dlg.Controls.Find("OK_Button", True)(0), Button).Enabled)
        End Using
    End Sub

    ''' <summary>Saving needs admin or a permission for one of the modes; a user with tab permissions only may not.</summary>
    <Fact>
    Public Sub SavePermission_NeedsAdminOrAModePermission()
        _請求viewer.PropRes.IsUserAdmin = False : _請求viewer.PropRes.IsUserRun43 = False
        _請求viewer.PropRes.IsUserRunNot43 = False : _請求viewer.PropRes.IsUser居住モード = False
        _請求viewer.PropRes.IsUserTabToroku = True
        Assert.False(_請求viewer.PropRes.Is権限_保存または新規_可否確認())
        _請求viewer.PropRes.IsUserRunNot43 = True
        Assert.True(_請求viewer.PropRes.Is権限_保存または新規_可否確認())
        _請求viewer.PropRes.IsUserRunNot43 = False
    End Sub

    ''' <summary>Closing with unsaved edits: Enter goes back to the screen (OK keeps it open), Esc closes without saving.</summary>
    <Fact>
    Public Sub ClosingConfirmation_EnterReturnsToScreen_EscCloses()
        Using dlg As New d終了時の確認
            Assert.Equal(DialogResult.OK, DirectCast(dlg.AcceptButton, Button).DialogResult)
            Assert.Equal(DialogResult.Cancel, DirectCast(dlg.CancelButton, Button).DialogResult)
        End Using
    End Sub

End Class
