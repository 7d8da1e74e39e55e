''' <summary>
''' Screen controller for a health-status assessment guideline form, built on the shared assessment
''' guideline base. The constructor creates the form, wires handlers and publishes the form through
''' Run. It then builds one control list that feeds both the context menu and the data object
''' returned by PropData. The overridden properties hand the base the form's common parts, and
''' bcInitCombo adds choices to combos whose Tag names a visit-frequency category.
''' </summary>
Public Class cガイドライン05_健康状態
    Inherits Abstractアセスメント_ガイドライン

    Private WithEvents クライアントForm As fガイドライン05_健康状態
    Public Const DB_TBL_NAME As String = "T_アセスメント_ガイドライン05_健康状態"
    Dim mData As cデータ_ガイドライン05_健康状態

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_クライアントForm As Form
        Get
            Return クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ガイドラインボタン As Myガイドラインボタン
        Get
            Return クライアントForm.Myガイドラインボタン1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_アセスメントSelectList As ComboBox
        Get
            Return クライアントForm.cmbアセスメント作成日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_認定調査SelectList As ComboBox
        Get
            Return クライアントForm.cmb認定調査実施日
        End Get
    End Property

    ''' <summary>
    ''' Order matters: the form must exist before handlers are attached and before CreateControlList
    ''' runs. The single list is shared by SetContextMenu and the data object, so both work on the
    ''' same items.
    ''' </summary>
    Sub New()
        クライアントForm = New fガイドライン05_健康状態
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        Dim mList As List(Of cItemData) = CreateControlList()
        SetContextMenu(DB_TBL_NAME, mList, "")
        mData = New cデータ_ガイドライン05_健康状態(mList, DB_TBL_NAME)

    End Sub

    Public Overrides ReadOnly Property PropData As Abstractデータ_アセスメント_ガイドライン
        Get
            Return mData
        End Get
    End Property

    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)

        MyBase.bcInitCombo(combo)
        ' The base filling runs first; a combo without a Tag keeps only what the base gave it,
        ' since the Tag is the category text tested below.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub
        Dim itemCat As String = combo.Tag
        Dim itemKey As String = combo.Name
        Dim itemArray() As String = Nothing
        With combo
            ' Within a visit-frequency Tag, a _週月 part gives week, month and a blank choice, while
            ' _コンボ gives the numbers 1 to 30; any other Tag keeps what the base set.
            Select Case InStr(itemCat, "受診頻度")
                Case Is > 0
                    Dim myArray() As Integer = New Integer() {21, 22, 23, 31, 34, 38, 39}
                    If InStr(itemCat, "_週月") > 0 Then
                        .Items.Clear()
                        .Items.Add(New cComboData("週", "週"))
                        .Items.Add(New cComboData("月", "月"))
                        .Items.Add(New cComboData("", ""))
                    ElseIf InStr(itemCat, "_コンボ") > 0 Then
                        .Items.Clear()
                        For iCnt As Integer = 1 To 30
                            .Items.Add(New cComboData(iCnt, iCnt))
                        Next
                    End If
            End Select
        End With
    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function


End Class
