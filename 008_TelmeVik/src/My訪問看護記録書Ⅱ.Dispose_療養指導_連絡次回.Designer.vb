<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class My訪問看護記録書Ⅱ
    Inherits System.Windows.Forms.UserControl

    'UserControl 1 はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even when disposing the components container
        ' throws. Without it, the control's window handle and child controls would be left
        ' undisposed. DebuggerNonUserCode makes the debugger step over this method.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects may already have been finalized, so the container is only touched on an
            ' explicit Dispose. components can be Nothing, hence the check before calling into it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base class call comes last, after this class has released what it owns, and runs
            ' on both the disposing and the finalizer path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Declaration order here has no effect on layout, tab order or radio grouping. Those follow
    ''' TabIndex, the order of the Controls collection and the parent container.
    ''' </summary>
    Friend WithEvents rdoフェイス3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoフェイス4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoフェイス5 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoフェイス1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoフェイス2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoフェイス0 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents pnl緩和ケア As TelmeVik.MyPanel
    Friend WithEvents pnl療養指導 As TelmeVik.MyPanel
    Friend WithEvents grp問題点 As System.Windows.Forms.GroupBox
    Friend WithEvents grp問題点_その他 As System.Windows.Forms.GroupBox
    Friend WithEvents Ttxt状況記録_問題点_その他 As TelmeVik.TransTextbox
    Friend WithEvents grp服薬状況 As System.Windows.Forms.GroupBox
    Friend WithEvents Ttxt状況記録_問題点_服薬状況 As TelmeVik.TransTextbox
    Friend WithEvents grp睡眠状況 As System.Windows.Forms.GroupBox
    Friend WithEvents Ttxt状況記録_問題点_睡眠状況 As TelmeVik.TransTextbox
    Friend WithEvents grp食事状況 As System.Windows.Forms.GroupBox
    Friend WithEvents Ttxt状況記録_問題点_食事状況 As TelmeVik.TransTextbox
    Friend WithEvents grp介護者 As System.Windows.Forms.GroupBox
    Friend WithEvents Ttxt状況記録_介護者の状況 As TelmeVik.TransTextbox
    Friend WithEvents pnl連絡次回 As TelmeVik.MyPanel
    Friend WithEvents grp次回訪問予定 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Ttxtその他タブ_次回用意するもの As TelmeVik.TransTextbox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents time次回訪問予定時間_終了 As TelmeVik.MyTime
    Friend WithEvents time次回訪問予定時間_開始 As TelmeVik.MyTime
    Friend WithEvents date次回訪問予定日 As TelmeVik.MyDate
    Friend WithEvents grpケアマネへの連絡 As System.Windows.Forms.GroupBox
    Friend WithEvents Ttxtその他タブ_ケアマネへの連絡 As TelmeVik.TransTextbox
    Friend WithEvents grp主治医への連絡 As System.Windows.Forms.GroupBox
    Friend WithEvents Ttxtその他タブ_主治医への連絡 As TelmeVik.TransTextbox

    ''' <summary>
    ''' RaiseEvent on an event with no handlers does nothing, so raising it before any subscriber
    ''' attaches neither fails nor gets queued.
    ''' </summary>
    Public Event MyValueChanged As _MyValueChangedEventHandler
    ''' <summary>
    ''' Public String and List fields start as Nothing. Code that reads FK_利用者, FK_バイタル or
    ''' pListバイタルデータ before they are assigned gets Nothing, not an empty string or an empty list.
    ''' </summary>
    Public FK_利用者 As String

    Public FK_バイタル As String
    ''' <summary>
    ''' A List is a reference type. Assigning this field shares the list with whoever supplied it,
    ''' so a change made through either reference is seen by both.
    ''' </summary>
    Public pListバイタルデータ As System.Collections.Generic.List(Of cデータ_バイタル)
    ''' <summary>
    ''' ArrayList stores Object, so items need a cast when read back and elements of any type can be
    ''' added.
    ''' </summary>
    Private mControlList As System.Collections.ArrayList

    ''' <summary>
    ''' The two fields below start as False and nothing in this file sets them.
    ''' </summary>
    Private IsInvokeData2Screen中 As Boolean
    Private IsInvokeClear中 As Boolean
End Class
