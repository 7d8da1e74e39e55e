''' <summary>
''' The designer pieces of this form build its controls in InitializeComponent but none declares a
''' constructor; the attribute makes the compiler add the one that calls InitializeComponent.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f登録_事業所画面
End Class
