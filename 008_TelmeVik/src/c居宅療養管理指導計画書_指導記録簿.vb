' Drives the pharmacist guidance record form: the constructor wires handlers, hands the form to
' Run and binds the controls to a data object for the table in DB_TBL_NAME. Text boxes that change
' size trigger a relayout that stretches and restacks their group boxes. A button pulls the
' medical history from the matching provision document record.
Imports TelmeVik.mBrivariaModule
Public Class c居宅療養管理指導計画書_指導記録簿
    Inherits Abstract画面_居宅療養管理指導計画書_薬剤師

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Sub New()
        ' Only the page buttons stay clickable when the base class disables the other controls.
        Me.m無視するコントロール = New System.Windows.Forms.Control(0) {}
        Me.m無視するコントロール(0) = Me.クライアントForm.My居宅療養管理指導_計画書PageButton1
        AddHandler_Sub()
        '「Send」ロード中に設定すると、Activate()イベントでデータロードが実行されてしまうため、
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        Dim Ctrls As List(Of cItemData) = Me.CreateControlList
        Call SetContextMenu(DB_TBL_NAME, Ctrls, "")
        mData = New cデータ_居宅療養管理指導計画書_指導記録簿(Ctrls, DB_TBL_NAME)
    End Sub
    Public Const DB_TBL_NAME As String = "T_サービス計画_療養管理_薬剤師_管理指導記録簿"
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        With Me.クライアントForm
            AddHandler .btn病歴取得.Click, AddressOf クライアントForm_btn病歴取得_Click
            ' tb4 has no handler, so gb4 keeps its designed height.
            AddHandler .tb1.SizeChanged, AddressOf クライアントForm_TextSizeChanged
            AddHandler .tb2.SizeChanged, AddressOf クライアントForm_TextSizeChanged
            AddHandler .tb3.SizeChanged, AddressOf クライアントForm_TextSizeChanged
            AddHandler .tb5.SizeChanged, AddressOf クライアントForm_TextSizeChanged
            AddHandler .tb6.SizeChanged, AddressOf クライアントForm_TextSizeChanged
            AddHandler .tb7.SizeChanged, AddressOf クライアントForm_TextSizeChanged
            AddHandler .tb8.SizeChanged, AddressOf クライアントForm_TextSizeChanged
            AddHandler .tb9.SizeChanged, AddressOf クライアントForm_TextSizeChanged
            AddHandler .tb10.SizeChanged, AddressOf クライアントForm_TextSizeChanged
        End With
    End Sub
    Private mData As cデータ_居宅療養管理指導計画書_指導記録簿
    Private WithEvents クライアントForm As TelmeVik.f居宅療養管理指導計画書_記録簿 = My.Forms.f居宅療養管理指導計画書_記録簿

    ''' <summary>
    ''' Each group box is made 10 pixels taller than its text box's bottom and placed 10 pixels
    ''' below the previous box. With tb1.Top 20 and Height 100, gb1 becomes 130 high, and with
    ''' gb1.Top at 0, gb2 starts at 140. gb6's Top is not recomputed, so gb6 and the boxes below it
    ''' stack from gb6's own position.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            .gb1.Height = .tb1.Top + .tb1.Height + 10
            .gb2.Top = .gb1.Top + .gb1.Height + 10
            .gb2.Height = .tb2.Top + .tb2.Height + 10
            .gb3.Top = .gb2.Top + .gb2.Height + 10
            .gb3.Height = .tb3.Top + .tb3.Height + 10
            .gb4.Top = .gb3.Top + .gb3.Height + 10
            .gb5.Top = .gb4.Top + .gb4.Height + 10
            .gb5.Height = .tb5.Top + .tb5.Height + 10
            .gb6.Height = .tb6.Top + .tb6.Height + 10
            .gb7.Top = .gb6.Top + .gb6.Height + 10
            .gb7.Height = .tb7.Top + .tb7.Height + 10
            .gb8.Top = .gb7.Top + .gb7.Height + 10
            .gb8.Height = .tb8.Top + .tb8.Height + 10
            .gb9.Top = .gb8.Top + .gb8.Height + 10
            .gb9.Height = .tb9.Top + .tb9.Height + 10
            .gb10.Top = .gb9.Top + .gb9.Height + 10
            .gb10.Height = .tb10.Top + .tb10.Height + 10
        End With
    End Sub

    Private Sub クライアントForm_btn病歴取得_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim data1 As cデータ_居宅療養管理指導計画書_診療情報提供書 = New cデータ_居宅療養管理指導計画書_診療情報提供書
        ' Selects the provision document row by this record's PK_計画基準, inserted unquoted as a
        ' number. Its past and family history then replaces tb7's text.
        data1.LoadData("T_サービス計画_療養管理_薬剤師_診療情報提供書", String.Format("[PK_計画基準] ={0}", mData.PK_計画基準), "")
        クライアントForm.tb7.Text = data1.既往歴及び家族歴
    End Sub

    Public Overrides ReadOnly Property 画面_My_Form() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_Pagebuttons() As My居宅療養管理指導_計画書PageButton
        Get
            Return Me.クライアントForm.My居宅療養管理指導_計画書PageButton1
        End Get
    End Property
End Class
