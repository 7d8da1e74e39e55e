' Combo boxes fixed to the drop-down-list style that, once their list closes, move focus to the
' first visible, enabled picture box, text box or check box placed directly on the owning form.
' Two derived combos draw their own items. One fills a fixed list of eight entries headed by a
' placeholder. The other draws items set from outside, colors each one through a lookup in
' Ver4対応_サービスコード.g訪問介護_候補リスト, and draws separator lines between groups. A separate combo lists
' valid staff from mCashManager.mSyokuinJoho.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports System.Drawing

Public Class cMyComboBox
    Inherits System.Windows.Forms.ComboBox

    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        Me.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub

    ''' <summary>
    ''' Runs after every drop-down close, and does nothing when no candidate control is found.
    ''' </summary>
    Private Sub ev_dropdownclosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.DropDownClosed
        Dim ctl As Control
        ctl = searchCtl(Me)
        If ctl Is Nothing Then Exit Sub
        ctl.Focus()

    End Sub
    ''' <summary>
    ''' Climbs Parent links until it reaches a Form, then checks only that form's direct Controls,
    ''' in collection order. Controls nested inside panels or group boxes are not examined.
    ''' </summary>
    Private Function searchCtl(ByVal iCtl As Control) As Control
        Dim ctl As Control
        If TypeOf iCtl Is Form Then
            '業務実施記録画面内のコンボに対してのコントロール検索の場合には、
            'iCtlにはFormが設定される

            For Each ctl In iCtl.Controls
                ' PictureBox and TextBox fall through to the visibility check. CheckBox falls
                ' through too, because only non-CheckBox controls reach Continue For.
                If TypeOf ctl Is PictureBox OrElse TypeOf ctl Is TextBox Then
                ElseIf TypeOf ctl Is CheckBox = False Then
                    Continue For
                End If
                If ctl.Visible AndAlso ctl.Enabled Then
                    Return ctl
                End If
            Next
            Return Nothing
        Else
            Return searchCtl(iCtl.Parent)
        End If
    End Function
End Class

Public Class cMyCombo要介護度
    Inherits cMyComboBox
    ''' <summary>
    ''' Text of the first item, whose key is empty. It must be set before InitLayout runs to appear,
    ''' since the list is built there.
    ''' </summary>
    Public Property _My非選択項目の文字列 As String = "(選択してください)"
    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        Me.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        ' Clearing first means a repeated InitLayout rebuilds the same eight items instead of
        ' appending to them.
        Items.Clear()

        Items.Add(New cComboData(_My非選択項目の文字列, ""))
        Items.Add(New cComboData("要支援１", "要支援１"))
        Items.Add(New cComboData("要支援２", "要支援２"))
        Items.Add(New cComboData("要介護１", "要介護１"))
        Items.Add(New cComboData("要介護２", "要介護２"))
        Items.Add(New cComboData("要介護３", "要介護３"))
        Items.Add(New cComboData("要介護４", "要介護４"))
        Items.Add(New cComboData("要介護５", "要介護５"))
        Me.SelectedIndex = 0

    End Sub

    Public Sub New()
    End Sub

    Private Sub ev_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles MyBase.DrawItem
        Dim cmb As ComboBox = sender
        ' Skips index -1 and items that are Nothing.
        If e.Index < 0 OrElse CType(cmb.Items(e.Index), cComboData) Is Nothing Then Exit Sub
        e.DrawBackground()
        Dim スタイル文字列 As String = ""
        If e.Index > -1 Then
            スタイル文字列 = CType(cmb.Items(e.Index), cComboData).表示テキスト情報(0).表示テキスト
        End If
        Dim fnt As Font = New Font(cmb.Font.Name, cmb.Font.Size)

        Dim textColor As Color = e.ForeColor
        ' Colors are chosen only when the default fore color is pure black. Any other color passed
        ' in, for example the highlight text of a selected item, is kept.
        If textColor.R = 0 AndAlso textColor.G = 0 AndAlso textColor.B = 0 Then
            ' The placeholder (empty key) and entries containing "要介護" stay black. The rest,
            ' "要支援１" and "要支援２", use PropIni.Get介護予防_文字色().
            If "" = CType(cmb.Items(e.Index), cComboData).内部キー OrElse InStr(スタイル文字列, "要介護") > 0 Then
                textColor = Color.Black
            Else
                textColor = PropIni.Get介護予防_文字色()
            End If
            ' Gray for a disabled combo overrides both choices, but only inside the black-default
            ' branch.
            If cmb.Enabled = False Then
                textColor = Color.FromArgb(109, 109, 109)   '灰色
            End If
        End If

        Dim textBrush As SolidBrush = New SolidBrush(textColor)
        ' Centers the text vertically: an 18-pixel item with a 14-pixel text height gives padding
        ' (18 - 14) / 2 = 2.
        Dim padding As Single = (e.Bounds.Height - e.Graphics.MeasureString(スタイル文字列, fnt).Height) / 2
        e.Graphics.DrawString(スタイル文字列, fnt, textBrush, e.Bounds.X, e.Bounds.Y + padding)
        fnt.Dispose()
        textBrush.Dispose()
        ' A light line under "要支援２" separates the two "要支援" entries from the "要介護" entries that
        ' follow.
        If スタイル文字列 = "要支援２" Then
            Dim myPen As Pen = New Pen(Color.FromArgb(230, 230, 230))
            e.Graphics.DrawLine(myPen, e.Bounds.X, e.Bounds.Y + e.Bounds.Height - 1, e.Bounds.X + e.Bounds.Width, e.Bounds.Y + e.Bounds.Height - 1)
            myPen.Dispose()
        End If

        e.DrawFocusRectangle()
    End Sub

End Class
Public Class cMyCombo訪問介護サービスリスト
    Inherits cMyComboBox

    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        Me.DropDownStyle = ComboBoxStyle.DropDownList
        Me.DrawMode = Windows.Forms.DrawMode.OwnerDrawFixed
        AddHandler Me.DrawItem, AddressOf evDrawItem描画処理
    End Sub 'InitLayout

    Private Sub evDrawItem描画処理(ByVal sender As System.Object, ByVal e As DrawItemEventArgs)
        Dim textColor As Color = e.ForeColor

        Dim targetCombo As ComboBox = sender
        Dim 検索キー As String = ""
        Dim 表示文字列 As String = ""
        '検索キーの設定
        Dim 前レコードの検索キー As String = ""
        ' Index -1 is drawn when nothing is selected. It shows a prompt whose text depends on
        ' whether the list has any items.
        If e.Index = -1 Then
            Dim msg1 As String = ""
            If 0 < targetCombo.Items.Count Then
                msg1 = "(サービス項目を選択して下さい)"
            Else
                msg1 = "(サービス項目は選択できません)"
            End If
            表示文字列 = msg1
        Else
            検索キー = CType(targetCombo.Items(e.Index), cComboData).内部キー
            表示文字列 = CType(targetCombo.Items(e.Index), cComboData).表示テキスト情報(0).表示テキスト
        End If

        Dim is古い様式のサービス As Boolean = False
        ' This needs a previous item, so index 0 never gets a line. A line is drawn above an item
        ' when the previous item's ソート用名称 starts with "0" and this one's starts with "1", marking
        ' where the "0" group ends.
        If 0 < e.Index Then
            Dim c As c吹き出し_月間_11_訪問介護.cサービスコード検索リスト = c吹き出し_月間_11_訪問介護.cサービスコード検索リスト.f_Find(Ver4対応_サービスコード.g訪問介護_候補リスト, 検索キー)
            前レコードの検索キー = CType(targetCombo.Items(e.Index - 1), cComboData).内部キー
            Dim c前 As c吹き出し_月間_11_訪問介護.cサービスコード検索リスト = c吹き出し_月間_11_訪問介護.cサービスコード検索リスト.f_Find(Ver4対応_サービスコード.g訪問介護_候補リスト, 前レコードの検索キー)
            ' If either key is missing from the candidate list, no line is drawn.
            If Not (c Is Nothing OrElse c前 Is Nothing) Then
                If "0" = Mid(c前.ソート用名称, 1, 1) AndAlso _
                    "1" = Mid(c.ソート用名称, 1, 1) Then
                    is古い様式のサービス = True
                End If
            End If
        End If
        Dim isControl押下中 As Boolean = False
        ' Selected or focused states turn the prompt text white.
        If 0 <> (e.State And (DrawItemState.Selected Or DrawItemState.Focus)) Then
            isControl押下中 = True
        End If
        e.DrawBackground()
        Dim textBrush As SolidBrush = Nothing

        Dim fnt As Font = New Font(targetCombo.Font.Name, targetCombo.Font.Size)

        If e.Index = -1 Then
            '見出し文字看板の色
            If 0 < targetCombo.Items.Count Then
                If isControl押下中 Then
                    textColor = Color.White
                Else
                    textColor = Color.Blue
                End If
            Else
                If isControl押下中 Then
                    textColor = Color.White
                Else
                    textColor = Color.Maroon
                End If
            End If
        Else
            ' Item colors change only when the default fore color is black. A found entry whose
            ' ソート用名称 starts with "0", or a key that is not found at all, is black. Any other found
            ' entry uses PropIni.Get介護予防_文字色().
            If textColor.R = 0 AndAlso textColor.G = 0 AndAlso textColor.B = 0 Then
                Dim cc As c吹き出し_月間_11_訪問介護.cサービスコード検索リスト = c吹き出し_月間_11_訪問介護.cサービスコード検索リスト.f_Find(Ver4対応_サービスコード.g訪問介護_候補リスト, 検索キー)
                If Not (cc Is Nothing) AndAlso "0" = Mid(cc.ソート用名称, 1, 1) Then
                    textColor = Color.Black
                Else
                    If (cc Is Nothing) Then
                        textColor = Color.Black
                    Else
                        textColor = PropIni.Get介護予防_文字色()
                    End If
                End If
            End If
        End If

        textBrush = New SolidBrush(textColor)

        Dim padding As Single = (e.Bounds.Height - e.Graphics.MeasureString(表示文字列, fnt).Height) / 2
        e.Graphics.DrawString(表示文字列, fnt, textBrush, e.Bounds.X, e.Bounds.Y + padding)

        fnt.Dispose()
        textBrush.Dispose()

        If is古い様式のサービス Then
            '罫線を描く
            Dim myPen As Pen = New Pen(Color.FromArgb(230, 230, 230))
            ' Drawn along the top edge of the item, after the text.
            e.Graphics.DrawLine(myPen, e.Bounds.X, e.Bounds.Y, e.Bounds.X + e.Bounds.Width, e.Bounds.Y)
            myPen.Dispose()
        End If

        e.DrawFocusRectangle()

    End Sub
End Class

Public Class Combo職員情報編集可
    Inherits Windows.Forms.ComboBox

    ''' <summary>
    ''' Rebuilds the list from mCashManager.mSyokuinJoho in source order, skipping Nothing entries,
    ''' entries with an empty SyokuinCode, and those whose IsYuko is False. The list stays empty
    ''' when the source is Nothing.
    ''' </summary>
    Public Sub Init()
        Items.Clear()
        If mCashManager.mSyokuinJoho Is Nothing Then Exit Sub
        For Each o As cデータ_ログイン In mCashManager.mSyokuinJoho
            If o Is Nothing OrElse "" = o.SyokuinCode Then
                Continue For
            End If
            If o.IsYuko = False Then
                Continue For
            End If
            ' Only the cComboData is kept. Because invalid staff are skipped above, the "(無効)"
            ' suffix never appears in this combo.
            Dim iCMD As EventArgs_MyCombo各種 = New EventArgs_MyCombo各種(o, True)
            Me.Items.Add(iCMD._ComboData)
        Next
    End Sub

End Class
