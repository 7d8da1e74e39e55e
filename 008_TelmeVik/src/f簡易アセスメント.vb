' A Windows Forms dialog whose partial class holds many form fields, grouped as a group box per
' multi-line text box, plus a few labels, combo boxes and date and postal-code controls. When a
' text box's SizeChanged event fires, its handler resizes the enclosing group box to fit, then
' restacks every later group box in the same column with a 5-pixel gap. The restack runs top to
' bottom, so each box's position uses the box above it after that box has been updated. The three
' handlers for the a3 column finish by calling changeHeight.
Partial Public Class f簡易アセスメント
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox35 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox36 As System.Windows.Forms.CheckBox
    Friend WithEvents Panelアセスメントシート3 As System.Windows.Forms.Panel
    Friend WithEvents Panel181 As System.Windows.Forms.Panel
    Friend WithEvents gb解決すべき課題 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each gb_a3_n group box wraps the ttb_a3_n text box declared after it; the SizeChanged
    ''' handlers rely on that pairing when they size a box from its text box.
    ''' </summary>
    Friend WithEvents gb_a3_14 As System.Windows.Forms.GroupBox
    Friend WithEvents ttb_a3_14 As TelmeVik.TransTextbox
    Friend WithEvents gb_a3_7 As System.Windows.Forms.GroupBox
    Friend WithEvents ttb_a3_7 As TelmeVik.TransTextbox
    Friend WithEvents gb_a3_13 As System.Windows.Forms.GroupBox
    Friend WithEvents ttb_a3_13 As TelmeVik.TransTextbox
    Friend WithEvents gb_a3_12 As System.Windows.Forms.GroupBox
    Friend WithEvents ttb_a3_12 As TelmeVik.TransTextbox
    Friend WithEvents gb_a3_6 As System.Windows.Forms.GroupBox
    Friend WithEvents ttb_a3_6 As TelmeVik.TransTextbox
    Friend WithEvents gb_a3_5 As System.Windows.Forms.GroupBox
    Friend WithEvents ttb_a3_5 As TelmeVik.TransTextbox
    Friend WithEvents gb_a3_11 As System.Windows.Forms.GroupBox
    Friend WithEvents ttb_a3_11 As TelmeVik.TransTextbox
    Friend WithEvents gb_a3_4 As System.Windows.Forms.GroupBox
    Friend WithEvents ttb_a3_4 As TelmeVik.TransTextbox
    Friend WithEvents gb_a3_10 As System.Windows.Forms.GroupBox
    Friend WithEvents ttb_a3_10 As TelmeVik.TransTextbox
    Friend WithEvents gb_a3_9 As System.Windows.Forms.GroupBox
    Friend WithEvents ttb_a3_9 As TelmeVik.TransTextbox
    Friend WithEvents gb_a3_3 As System.Windows.Forms.GroupBox
    Friend WithEvents ttb_a3_3 As TelmeVik.TransTextbox
    Friend WithEvents gb_a3_2 As System.Windows.Forms.GroupBox
    Friend WithEvents ttb_a3_2 As TelmeVik.TransTextbox
    Friend WithEvents gb_a3_8 As System.Windows.Forms.GroupBox
    Friend WithEvents ttb_a3_8 As TelmeVik.TransTextbox
    Friend WithEvents gb_a3_1 As System.Windows.Forms.GroupBox
    Friend WithEvents ttb_a3_1 As TelmeVik.TransTextbox
    Friend WithEvents MyHistoryCombo1 As TelmeVik.MyHistoryCombo
    Friend WithEvents 緊急_続柄 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton184 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton185 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton186 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents My家族図_画面用1 As TelmeVik.My家族図_画面用
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo2 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo3 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo4 As TelmeVik.MyHistoryCombo
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents Date作成年月日 As TelmeVik.MyDate
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents 緊急_住所_郵便 As TelmeVik.cMy郵便番号
    Friend WithEvents zip主治医 As TelmeVik.cMy郵便番号
    Friend WithEvents hist主治医_市区町村 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist主治医_都道府県 As TelmeVik.MyHistoryCombo

    ''' <summary>
    ''' Chain of three boxes: 主訴, then 間取り, then 生活実態その他; a change here moves both boxes below.
    ''' </summary>
    Private Sub ttb主訴_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttb主訴.SizeChanged
        ' The text box's bottom edge in its container plus a 5-pixel margin; e.g. Top 18 and
        ' Height 40 give a box height of 63.
        gb主訴.Height = ttb主訴.Top + ttb主訴.Height + 5
        ' The next box starts 5 pixels below this one's new bottom, so the later Top must be set
        ' after this Height.
        gb間取り.Top = gb主訴.Top + gb主訴.Height + 5
        gb生活実態その他.Top = gb間取り.Top + gb間取り.Height + 5
    End Sub

    ''' <summary>
    ''' Only boxes below 間取り move; gb主訴 is above it and keeps its place.
    ''' </summary>
    Private Sub ttb住居の間取り_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttb住居の間取り.SizeChanged
        gb間取り.Height = ttb住居の間取り.Top + ttb住居の間取り.Height + 5

        gb生活実態その他.Top = gb間取り.Top + gb間取り.Height + 5
    End Sub

    ''' <summary>
    ''' gb生活実態その他 is last in this chain, so only its own height follows the text box.
    ''' </summary>
    Private Sub ttb生活実態その他_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttb生活実態その他.SizeChanged
        gb生活実態その他.Height = ttb生活実態その他.Top + ttb生活実態その他.Height + 5
    End Sub


    ''' <summary>
    ''' Restacks the a3 column from gb_a3_1 through gb_a3_7, each box placed 5 pixels below the one
    ''' above.
    ''' </summary>
    Private Sub ttb_a3_1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttb_a3_1.SizeChanged
        ' For example, ttb_a3_1.Top 15 and Height 60 give a height of 80; with gb_a3_1.Top 0, the
        ' next line puts gb_a3_2 at 85.
        gb_a3_1.Height = ttb_a3_1.Top + ttb_a3_1.Height + 5
        ' These assignments must stay in this order, because each line reads the Top that the line
        ' before it has just set.
        gb_a3_2.Top = gb_a3_1.Top + gb_a3_1.Height + 5
        gb_a3_3.Top = gb_a3_2.Top + gb_a3_2.Height + 5
        gb_a3_4.Top = gb_a3_3.Top + gb_a3_3.Height + 5
        gb_a3_5.Top = gb_a3_4.Top + gb_a3_4.Height + 5
        gb_a3_6.Top = gb_a3_5.Top + gb_a3_5.Height + 5
        gb_a3_7.Top = gb_a3_6.Top + gb_a3_6.Height + 5
        ' Runs only after every box through gb_a3_7 has its final position, so it works on the
        ' restacked layout.
        changeHeight()
    End Sub

    ''' <summary>
    ''' Starts at gb_a3_2; gb_a3_1 lies above the change and is left where it is.
    ''' </summary>
    Private Sub ttb_a3_2_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttb_a3_2.SizeChanged
        gb_a3_2.Height = ttb_a3_2.Top + ttb_a3_2.Height + 5
        gb_a3_3.Top = gb_a3_2.Top + gb_a3_2.Height + 5
        gb_a3_4.Top = gb_a3_3.Top + gb_a3_3.Height + 5
        gb_a3_5.Top = gb_a3_4.Top + gb_a3_4.Height + 5
        gb_a3_6.Top = gb_a3_5.Top + gb_a3_5.Height + 5
        gb_a3_7.Top = gb_a3_6.Top + gb_a3_6.Height + 5
        changeHeight()
    End Sub

    ''' <summary>
    ''' Same restack, starting at gb_a3_3; boxes 1 and 2 are above it and keep their positions.
    ''' </summary>
    Private Sub ttb_a3_3_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttb_a3_3.SizeChanged
        gb_a3_3.Height = ttb_a3_3.Top + ttb_a3_3.Height + 5
        gb_a3_4.Top = gb_a3_3.Top + gb_a3_3.Height + 5
        gb_a3_5.Top = gb_a3_4.Top + gb_a3_4.Height + 5
        gb_a3_6.Top = gb_a3_5.Top + gb_a3_5.Height + 5
        gb_a3_7.Top = gb_a3_6.Top + gb_a3_6.Height + 5
        changeHeight()
    End Sub
End Class
