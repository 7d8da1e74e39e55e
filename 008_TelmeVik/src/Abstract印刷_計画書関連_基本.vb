''' <summary>
''' Base for plan-document print dialogs: it keeps the user key, the target record and a related
''' key. On load it shows the user's name and sets the privacy radio buttons from the ini settings.
''' When screen values are read, it reads those buttons back.
''' </summary>
Public MustInherit Class Abstract印刷_計画書関連_基本
    Inherits Abstract印刷_ダイアログ


    Protected MustOverride ReadOnly Property Dlg印刷_計画書関連_基本() As AbstractDlg印刷_計画書関連_基本


    ''' <summary>
    ''' Points the generic print base at the subclass's plan-document dialog.
    ''' </summary>
    Protected Overrides ReadOnly Property Dlg印刷() As AbstractDlg印刷_ダイアログ
        Get
            Return Dlg印刷_計画書関連_基本
        End Get
    End Property

    ''' <summary>
    ''' Nothing means no specific record was passed; subclasses may fill it in later.
    ''' </summary>
    Protected Property PrintTargetData As cデータ_基本
    Protected mFK_利用者 As String
    Protected mKeyOf関連データ As Integer
    Public Sub New(ByVal ParentFom As System.Windows.Forms.Form, ByVal argFK_利用者 As String, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer)
        MyBase.New(ParentFom)
        PrintTargetData = argTargetデータ
        mFK_利用者 = argFK_利用者
        mKeyOf関連データ = argKeyOf関連データ
    End Sub

    Protected Overridable ReadOnly Property m利用者リスト() As cCashRiyosya()
        Get
            Return mCashManager.mRiyosya
        End Get
    End Property


    Protected Overrides Sub InvokeLoad時Controlセット()
        With Dlg印刷_計画書関連_基本
            .lbl利用者.Text = Ger表示利用者氏名(mFK_利用者)
            Me.Set個人情報抑止ラジオボタンFromIni(.rb個人情報保護用_虫食い, .rb個人情報保護用_塗り潰し, .rb個人情報保護用_なし)

        End With
    End Sub
    Protected Overrides Sub InvokeDlg印刷Screen2Field()
        MyBase.InvokeDlg印刷Screen2Field()
        With Me.Dlg印刷_計画書関連_基本
            Get個人情報印刷抑止パラメータFromラジオボタン(.rb個人情報保護用_虫食い, .rb個人情報保護用_塗り潰し)
        End With
    End Sub

    ''' <summary>
    ''' Returns PrintTargetData when it already has type T. Otherwise it creates a new T and loads
    ''' it by KeyString, so T must derive from cデータ_基本 or the cast throws.
    ''' </summary>
    Protected Function Getデータ_基本(Of T As New)(ByVal KeyString As String) As T
        If TypeOf CObj(PrintTargetData) Is T Then
            Return CType(CObj(PrintTargetData), T)
        Else
            Dim ret As New T
            CType(CObj(ret), cデータ_基本).LoadData("", KeyString, "")
            Return ret
        End If

    End Function


End Class
