' Declares part of an ActiveReports report class: fields for its text boxes, labels, lines, shapes
' and a subreport, two read-only flags, and the constructor. Each flag is read straight from the
' claim data held in target請求データ. The report's printing logic can therefore ask whether each of
' the two public-expense amounts may appear without knowing how the claim decides. The constructor
' is private, so the report is built only from code inside the class, and it runs
' InitializeComponent first.
Imports TelmeVik.CommonProgram.Printing
Imports TelmeVik.CommonProgram.PDFCreator
Imports TelmeVik.CommonProgram.PDFCreator.Parts
Imports TelmeVik.FcTmgProvider
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TelmeVik.My.Resources
Partial Public Class rpt訪問看護療養費明細書H26
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Every control field is declared WithEvents, so Handles clauses in this class bind to
    ''' whichever control the field currently holds, and assigning a different control to a field
    ''' moves those handlers with it.
    ''' </summary>
    Private WithEvents txt特記事項 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txt合計_請求_保険 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txt合計_請求_公費1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txt合計_請求_公費2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txt負担金額_減額_値 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txt負担金額_公費1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txt負担金額_公費2 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Line controls only draw rules on the page and carry no data, so they need no values filled
    ''' in when the report prints.
    ''' </summary>
    Private WithEvents Line79 As DataDynamics.ActiveReports.Line
    Private WithEvents txt基本療養費ⅠおよびⅡ As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line80 As DataDynamics.ActiveReports.Line
    Private WithEvents Label109 As DataDynamics.ActiveReports.Label
    Private WithEvents txt精神療養費Ⅰ及びⅢ As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label110 As DataDynamics.ActiveReports.Label
    Private WithEvents Label111 As DataDynamics.ActiveReports.Label
    Private WithEvents Label112 As DataDynamics.ActiveReports.Label
    Private WithEvents Label113 As DataDynamics.ActiveReports.Label
    Private WithEvents txt基本療養費Ⅲ As DataDynamics.ActiveReports.TextBox
    Private WithEvents txt管理療養費 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txt精神療養費Ⅳ As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label114 As DataDynamics.ActiveReports.Label
    Private WithEvents txt精神療養費Ⅱ As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label115 As DataDynamics.ActiveReports.Label
    Private WithEvents Label116 As DataDynamics.ActiveReports.Label
    Private WithEvents Label117 As DataDynamics.ActiveReports.Label
    Private WithEvents txt備考 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' A SubReport control renders another ActiveReport inside this report's section, and it prints
    ''' nothing unless its Report property has been set.
    ''' </summary>
    Private WithEvents SubReport1 As DataDynamics.ActiveReports.SubReport
    Private WithEvents circle給付割合_その他 As DataDynamics.ActiveReports.Shape
    Private WithEvents Line81 As DataDynamics.ActiveReports.Line
    Private WithEvents circle人工呼吸器 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label20 As DataDynamics.ActiveReports.Label
    Private WithEvents Label21 As DataDynamics.ActiveReports.Label
    Private WithEvents circle気管カニューレ As DataDynamics.ActiveReports.Shape
    Private WithEvents Label22 As DataDynamics.ActiveReports.Label
    Private WithEvents circle褥瘡 As DataDynamics.ActiveReports.Shape
    Private WithEvents txt負担金額_保険 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label118 As DataDynamics.ActiveReports.Label
    Private WithEvents circle負担金額_減額_単位_割 As DataDynamics.ActiveReports.Shape
    Private WithEvents circle負担金額_減額_単位_円 As DataDynamics.ActiveReports.Shape
    Private WithEvents circle負担金額_減額_状態_免除 As DataDynamics.ActiveReports.Shape
    Private WithEvents circle負担金額_減額_状態_支払猶予 As DataDynamics.ActiveReports.Shape
    Private WithEvents circle24時間_対応 As DataDynamics.ActiveReports.Shape
    Private WithEvents circle24時間_連絡 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label119 As DataDynamics.ActiveReports.Label
    Private WithEvents Label120 As DataDynamics.ActiveReports.Label
    Private WithEvents Label121 As DataDynamics.ActiveReports.Label

    ''' <summary>
    ''' Whether the public-expense 1 amounts may print. The claim data decides, so the form shows
    ''' them only when the claim allows it.
    ''' </summary>
    Private ReadOnly Property canPrint公費1 As Boolean
        Get
            ' This dereferences target請求データ directly, so that field must be assigned before either
            ' flag is read, otherwise a NullReferenceException is thrown.
            Return target請求データ.CanPrint様式四_公費1金額
        End Get
    End Property

    ''' <summary>
    ''' Same rule for the public-expense 2 amounts, decided separately from public-expense 1, so one
    ''' can print while the other stays blank.
    ''' </summary>
    Private ReadOnly Property canPrint公費2 As Boolean
        Get
            ' Nothing is cached, so every read asks the claim data again and the answer follows
            ' that object's current state.
            Return target請求データ.CanPrint様式四_公費2金額
        End Get
    End Property

    ''' <summary>
    ''' Private, so instances can be created only from code inside this class. InitializeComponent
    ''' runs here, before any of the control fields above are used.
    ''' </summary>
    Private Sub New()
        InitializeComponent()
    End Sub

End Class
