' Declares the controls of a Windows Forms form as Friend WithEvents fields and attaches two event
' handlers to them. Value labels named by 男性 or 女性 and a 要支援 or 要介護 level are declared next to a
' Panel and caption labels, three My円グラフ controls are held by name, and lbl平均年齢_男性, lbl平均年齢_女性 and
' lbl平均年齢_合計 sit with their caption labels. Because every field is WithEvents, a Handles clause
' follows whatever object is assigned to the field and moves to the new object if the field is
' reassigned. Both handlers have empty bodies, so the events they receive change nothing.
Partial Public Class f利用者_TOP画面
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The fields come in small groups, each pairing a value label for one sex and level with a
    ''' Panel and caption labels. The order of these declarations does not set the on-screen layout
    ''' or the tab order.
    ''' </summary>
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Friend access lets other code in the same assembly write a value straight into this label's
    ''' Text without going through the form.
    ''' </summary>
    Friend WithEvents lbl女性_要介護3 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents lbl女性_要介護2 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents lbl女性_要介護1 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents lbl女性_要支援2 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents lbl女性_要支援1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents lbl男性_要介護5 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents lbl男性_要介護4 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lbl男性_要介護3 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lbl男性_要介護2 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lbl男性_要介護1 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lbl男性_要支援2 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel56 As System.Windows.Forms.Panel
    Friend WithEvents lbl男性_要支援1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' WithEvents requires a class or interface type, so My円グラフ cannot be a structure. Keeping each
    ''' instance in a named field lets code address the three charts separately.
    ''' </summary>
    Friend WithEvents My円グラフ_世帯類型 As My円グラフ
    Friend WithEvents My円グラフ_申請区分 As My円グラフ
    Friend WithEvents My円グラフ_要介護度 As My円グラフ
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl平均年齢_合計 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents lbl平均年齢_女性 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lbl平均年齢_男性 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents zBase機能説明 As System.Windows.Forms.Panel
    Friend WithEvents pic背景_機能説明 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Despite its name, this method is bound by its Handles clause to the Paint event of
    ''' zBase統計情報, not of Panel2. Renaming the method does not change which event it receives. The
    ''' empty body adds no drawing, so the control paints only as its own type draws itself.
    ''' </summary>
    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles zBase統計情報.Paint

    End Sub

    ''' <summary>
    ''' The Handles clause binds this to a Load event on btn表示内容_統計情報, so that control's type must
    ''' declare a Load event for the form to compile. The empty body means the event is received but
    ''' does nothing.
    ''' </summary>
    Private Sub btn表示内容_統計情報_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn表示内容_統計情報.Load

    End Sub

End Class
