''' <summary>
''' New-certificate dialog of the client's insurance screen. Its placeholder numbers: the insurer the
''' cache manager keeps in M_登録情報_保険者 for provisional certificates, and the self-created office
''' (事業所番号 9999999999, 名称 自己作成) it keeps in M_登録情報_サービス事業者.
''' The caller passes the selected certificate and the newest one; OK leaves the template the new
''' certificate starts from in 仮の被保険者証データ: a copy source (the selected one, else the newest),
''' or a provisional certificate (placeholder insurer, number starting with Prefix仮被保険者番号) for a
''' client whose certification is still being applied for.
''' </summary>
Public Class d被保険者証新規作成
    Inherits System.Windows.Forms.Form

    Public Const Prefix仮保険者番号 As String = "999999"
    Public Const Prefix仮保険者名 As String = "仮保険者"
    Public Const Prefix仮事業所番号_自己作成 As String = "9999999999"
    Public Const Prefix仮被保険者番号 As String = "仮"

    Public リスト選択中の被保険者証データ As cデータ_利用者_被保
    Public 既存の被保険者証の存在確認のため As cデータ_利用者_被保

    Private RadioButton複写 As New RadioButton With {.Text = "既存の被保険者証を複写して作成する", .AutoSize = True}
    Private RadioButton仮 As New RadioButton With {.Text = "仮の被保険者証を作成する（申請中）", .AutoSize = True}

    Public Sub New()
        d新規作成.組み立て(Me, "被保険者証の新規作成", RadioButton複写, RadioButton仮)
    End Sub

    ''' <summary>Copying is offered only when a certificate exists; otherwise the provisional one is the choice.</summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        RadioButton複写.Enabled = 複写元 IsNot Nothing
        RadioButton複写.Checked = RadioButton複写.Enabled
        RadioButton仮.Checked = Not RadioButton複写.Enabled
    End Sub

    Private ReadOnly Property 複写元 As cデータ_利用者_被保
        Get
            If リスト選択中の被保険者証データ IsNot Nothing Then Return リスト選択中の被保険者証データ
            Return 既存の被保険者証の存在確認のため
        End Get
    End Property

    ''' <summary>The template of the new certificate, read after OK.</summary>
    Public ReadOnly Property 仮の被保険者証データ As cデータ_利用者_被保
        Get
            If RadioButton複写.Checked Then Return 複写元
            Dim d As New cデータ_利用者_被保
            d.保険者番号 = Prefix仮保険者番号
            ' Ten characters, as the card screen checks every number: the prefix and the time it was made.
            d.被保険者番号 = (Prefix仮被保険者番号 & Now.ToString("yyMMddHHmmss")).Substring(0, 10)
            d.認定申請_状態 = ""
            Return d
        End Get
    End Property
End Class
