''' <summary>
''' Shows a lending-goods list in MyNameList1 and takes over its drawing: rows go to
''' m用具貸与リスト.Disp行情報, and the header and footer go to 用具貸与リスト_ヘッダ描画 and 用具貸与リスト_フッタ描画, each followed
''' by IsNoDisp = True. Every surface colour comes from Get表面色, so the header, footer, panels and
''' list share one colour chosen by Run.MajorNo. Load stacks panelオプション above panel氏名リスト, moves the
''' form off-screen and initialises cmb貸与品の種類. Closing is always cancelled, and at most the form is
''' hidden. The left and right buttons store a position in Run.利用者リスト_表示座標 before calling
''' Run.共通リストウィンドウ_位置決め.
''' </summary>
Public Class f用具貸与リスト
    ''-------------------------------------------------------------------------------
    '' タイトルバー色情報    
    ''-------------------------------------------------------------------------------
    Public Structure タイトルバー色情報
        Public 濃い色 As System.Drawing.Color
        Public 薄い色 As System.Drawing.Color
    End Structure


    ''' <summary>
    ''' Defaults to False, so a close request only cancels and leaves the form visible until a
    ''' caller sets the property to True.
    ''' </summary>
    Private mIs閉じるボタン有効 As Boolean = False
    '-------------------------------------------------------------------------------
    '　プロパティ    閉じるボタン有効    R/W Boolean 
    '               タイトルバーの「閉じるボタン」を有効にするか無効にするかを指定する
    '-------------------------------------------------------------------------------
    Public Property Is閉じるボタン有効() As Boolean
        Get
            Return mIs閉じるボタン有効
        End Get
        Set(ByVal Value As Boolean)
            mIs閉じるボタン有効 = Value
        End Set
    End Property
    '-------------------------------------------------------------------------------
    '   イベント        行情報_Painting
    '   引数            sender      R   MyButton    描画対象のボタン
    '                   Index       R   Integer     一覧のインデックス
    '                   g           R   Graphics    Paint時のGraphicsオブジェクト
    '                   Status      R   状態        対応する行の状態
    '                   cd          -   cComboData  対応するデータ
    '                   IsNoDisp    -   Boolean     描画済みの場合Trueを返す。
    '                                               Trueが通知されていた場合
    '                                               コード側では何もしない
    '   機能            一覧の対象要素を描画する
    '-------------------------------------------------------------------------------
    Private Sub MyNameList1_My行情報_Painting(ByVal sender As MyButton, _
                                              ByVal Index As Integer, _
                                              ByVal g As System.Drawing.Graphics, _
                                              ByVal Status As en.ボタン_表示状態, _
                                              ByRef cd As cComboData, _
                                              ByRef IsNoDisp As Boolean, _
                                              ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MyNameList1._My行情報_Painting
        ' The row's drawing is delegated entirely here; cd and IsNoDisp are passed on by
        ' reference.
        m用具貸与リスト.Disp行情報(sender, Index, g, Status, cd, IsNoDisp)
        ' Set after the call whatever Disp行情報 left in it, so the list control never draws the row
        ' itself.
        IsNoDisp = True

    End Sub

    '-------------------------------------------------------------------------------
    '   イベント    MySelectYomi_SelectYomiColor
    '   引数        o表面色 R/W     対象リストの表面色を返す。。共通であれば
    '                               変更せずリターンすること
    '               o明影色 R/W     対象リストの明影色を返す
    '               o暗影色 R/W     対象リストの暗影色を返す
    '   機能        対象リストの色（背景色）を変更する
    '-------------------------------------------------------------------------------
    Private Sub MyNameList1_MySelectYomiColor(ByRef o表面色 As Color, ByRef o明影色 As Color, ByRef o暗影色 As Color) Handles MyNameList1._MySelectYomiColor
        o表面色 = Get表面色()
        ' The light and dark shadow colours equal the surface colour, so the reading selector
        ' shows no shading contrast.
        o明影色 = o表面色
        o暗影色 = o表面色

    End Sub
    '-------------------------------------------------------------------------------
    '   イベント    Myフッタ_Painting
    '   引数        sender      R   3Dパネル    描画対象のオブジェクト
    '               g           R   Graphics    フッタの描画に使用するGraphics
    '                                           オブジェクト
    '               IsNoDisp    -   Boolean     描画済みの場合Trueを返す。
    '                                           Trueが通知されていた場合
    '                                           コード側では何もしない
    '   機能        フッタを描画する
    '-------------------------------------------------------------------------------
    Private Sub MyNameList1_Myフッタ_Painting(ByVal sender As My3Dパネル, _
                                            ByVal g As Graphics, _
                                            ByRef IsNoDisp As Boolean, _
                                            ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MyNameList1._Myフッタ_Painting
        Dim w表面色 As Color

        ' Fetched on every paint, so a change of Run.MajorNo shows at the next repaint.
        w表面色 = Get表面色()
        用具貸与リスト_フッタ描画(sender, g, w表面色)
        IsNoDisp = True
    End Sub

    Private Sub MyNameList1_Myヘッダ_Painting(ByVal sender As My3Dパネル, _
                                  ByVal g As Graphics, _
                                  ByRef IsNoDisp As Boolean, _
                                  ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MyNameList1._Myヘッダ_Painting
        Dim w表面色 As Color
        w表面色 = Get表面色()
        用具貸与リスト_ヘッダ描画(sender, g, w表面色)

        ' Header painting also recolours the panels, the label and the checkbox, keeping them
        ' matched to the header each time it is drawn.
        With panel氏名リスト
            .BackColor = w表面色
            .Left = 0
        End With
        ' Redraws the reading selector after the panel behind it has taken the new colour.
        Me.MyNameList1.MySelectYomi1.Refresh()
        With panelオプション
            .BackColor = w表面色
            .Left = 0
        End With
        With lbl貸与品の種類
            .BackColor = w表面色
        End With

        With chk無効
            .BackColor = w表面色
        End With

        IsNoDisp = True
    End Sub

    Private Sub f用具貸与リスト_FormClosing(ByVal sender As Object, _
                                            ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                            Handles MyBase.FormClosing
        ' A close caused by the owner closing is cancelled as well, so this handler never lets the
        ' form be destroyed.
        If e.CloseReason = System.Windows.Forms.CloseReason.FormOwnerClosing Then
            e.Cancel = True
        Else
            e.Cancel = True
            ' When Run.Isクローズボタン押下 is True, or the close button is disabled, the cancelled close
            ' leaves the form visible.
            If Run.Isクローズボタン押下 = False Then
                If mIs閉じるボタン有効 = True Then
                    Me.Visible = False
                    ' Run is told after the form is hidden.
                    Run.カテゴリ別共通リスト_Notify非表示()
                End If
            End If
        End If
    End Sub


    Private Sub f用具貸与リスト_Load(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) Handles MyBase.Load
        Dim w表面色 As Color
        w表面色 = Get表面色()
        With MyNameList1
            .BackColor = w表面色
            .My3Dパネル1._My通常_表面色 = w表面色
            .My3Dパネル2._My通常_表面色 = w表面色
            With .MySelectList1
                ._My通常_表面色 = Color.FromArgb(247, 250, 254)
                ' The border colours equal the surface colour in each state, which removes any
                ' visible 3D edge from the list.
                ._My通常_左上枠色 = ._My通常_表面色
                ._My通常_右下枠色 = ._My通常_表面色

                ._Myフォーカス_表面色 = Color.FromArgb(225, 241, 253)
                ._Myフォーカス_左上枠色 = ._Myフォーカス_表面色
                ._Myフォーカス_右下枠色 = ._Myフォーカス_表面色

                ' The disabled state reuses the normal colours, so disabled rows look like normal
                ' ones.
                ._My無効_表面色 = ._My通常_表面色
                ._My無効_左上枠色 = ._My通常_表面色
                ._My無効_右下枠色 = ._My通常_表面色
            End With
            .Refresh()
        End With
        With panelオプション
            .BackColor = w表面色
            .Top = 0
            .Left = 0
        End With
        With panel氏名リスト
            .BackColor = w表面色
            ' Puts panel氏名リスト directly below the options panel; for example, with panelオプション 40
            ' high it starts at Top 40.
            .Top = panelオプション.Top + panelオプション.Height
            .Left = 0
        End With
        ' Keeps the form off-screen until a positioning call moves it.
        Me.Left = -1000
        用具貸与リスト_Init(Me.cmb貸与品の種類)
    End Sub

    Private Function Get表面色() As Color
        Dim w表面色 As System.Drawing.Color

        ' The colour depends only on Run.MajorNo.
        w表面色 = Run.Get背景色と枠色(Run.MajorNo)
        Return w表面色
    End Function

    Private Sub f用具貸与リスト_Paint(ByVal sender As System.Object, _
                                        ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint


        ' Fills the whole form area, starting at 0,0, with black on every paint.
        Call fc.gグラフィック関係.draw四角形_塗りつぶし(e.Graphics, 0, 0, Me.Width, Me.Height, System.Drawing.Color.Black, System.Drawing.Color.Black, 1)

    End Sub

    Private Sub f用具貸与リスト_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Debug.Print("f用具貸与リスト Shown")
    End Sub


    Private Sub MyBtnLeft_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBtnLeft._MyClick
        ' Only X is set, to 1; Y keeps its previous value.
        Run.利用者リスト_表示座標.X = 1

        Run.共通リストウィンドウ_位置決め(Run.メインフレームForm, _
                          Run.用具貸与リストForm, _
                          Me.Height, _
                          250)

    End Sub

    Private Sub MyBtnRight_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBtnRight._MyClick
        Dim w対象外枠 As System.Drawing.Rectangle

        w対象外枠.X = 0
        w対象外枠.Y = 0
        ' Only the working area's width and height are used; X and Y stay 0.
        w対象外枠.Width = My.Computer.Screen.WorkingArea.Width
        w対象外枠.Height = My.Computer.Screen.WorkingArea.Height
        Debug.Print(w対象外枠.X)

        Dim tmp_X As Integer
        Dim tmp_Y As Integer

        ' Places the form just right of the main frame, capped so that its right edge stays inside
        ' the working area; with width 1920, form width 250 and a main frame at Left 1200 and
        ' width 600, Min(1670, 1801) gives 1670.
        tmp_X = Math.Min(w対象外枠.Width - Me.Width, Run.メインフレームForm.Left + Run.メインフレームForm.Width + 1)

        ' Sets the form 70 below the main frame's top, clamped at 0; a frame Top of -100 gives 0.
        tmp_Y = Math.Max(0, Run.メインフレームForm.Top + 70)

        Run.利用者リスト_表示座標.X = tmp_X
        Run.利用者リスト_表示座標.Y = tmp_Y

        ' Positioning happens only after both coordinates have been stored.
        Run.共通リストウィンドウ_位置決め(Run.メインフレームForm, _
                                  Run.用具貸与リストForm, _
                                  Me.Height, _
                                  250)


    End Sub
End Class
