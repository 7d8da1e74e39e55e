''' <summary>
''' Prints work journals through the shared daily-work print base. It creates the journal print
''' dialog, always chooses portrait, and names the print document. Each print pass is handed to the
''' journal data object given at construction, which appends its laid-out sheets to the supplied
''' list.
''' </summary>
Public Class c印刷_日常業務_業務日誌
    Inherits Abstract印刷_日常業務

    Private mData As cデータ_日常業務_日誌_基本

    Private m印刷ダイアログ As Dlg印刷_日常業務_業務日誌


    ''' <summary>
    ''' Create印刷Dialog
    ''' </summary>
    Protected Overrides Sub Create印刷Dialog()
        m印刷ダイアログ = New Dlg印刷_日常業務_業務日誌

    End Sub

    ''' <summary>
    ''' dlg印刷ダイアログ
    ''' </summary>
    Protected Overrides ReadOnly Property Dlg印刷ダイアログ_日常業務() As AbstractDlg印刷_日常業務
        Get
            Return m印刷ダイアログ
        End Get
    End Property

    ''' <summary>
    ''' 印刷向け形式に加工されたデータを印刷して行く
    ''' </summary>
    ''' <param name="arg印刷データ"></param>
    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))
        ' Sheets are appended to arg印刷データ, with the currently selected office name in each footer.
        mData.PrintKeikakusyoTate(GetSelected事業所名称, arg印刷データ)
    End Sub

    ''' <summary>いかなる場合にも、印刷は版形式
    ''' </summary>
    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Return en.印刷_方向.たて
        End Get
    End Property

    ''' <summary>プリントドキュメント名
    ''' </summary>
    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "業務日誌"
        End Get
    End Property

    Sub New(ByVal ParentFom As System.Windows.Forms.Form, ByVal argTargetデータ As cデータ_日常業務_日誌_基本)
        MyBase.New(ParentFom)
        mData = argTargetデータ

    End Sub



End Class
