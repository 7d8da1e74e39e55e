' Declares controls of a recipient form, a MustInherit holder of one constant term and three
' negative coefficients, and an abstract print dialog for 注意事項 (caution) records. On load, the
' dialog fills the author, category and office combos and puts the recipient name and today's date
' into the dialog. On OK, a subclass supplies the records, which are filtered by the selected
' category, and printing stops with a message if none remain. The print step copies the dialog
' choices into mData and then picks a print routine from the recipient key and the category.
Partial Class f利用者情報_認定調査票
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
End Class

Public MustInherit Class Lib認定調査
    ''' <summary>
    ''' Values kept exactly as given: one constant term and three negative coefficients, all shared
    ''' constants.
    ''' </summary>
    Public Const 定数_認知症加算ロジック_要介護1以下_定数項 As Double = 6.395
    Public Const 定数_認知症加算ロジック_要介護1以下_係数_身体起居 As Double = -0.047
    Public Const 定数_認知症加算ロジック_要介護1以下_係数_生活機能 As Double = -0.015
    Public Const 定数_認知症加算ロジック_要介護1以下_係数_精神行動障害 As Double = -0.054

End Class
Public MustInherit Class Abstract印刷_利用者情報_注意事項 : Inherits Abstract印刷_ダイアログ

    ''' <summary>
    ''' Set only by the constructor; an empty key selects the all-recipients path for both the
    ''' default author and the choice of print routine.
    ''' </summary>
    Private mFK_利用者 As String
    Protected ReadOnly Property TargetFK_利用者() As String
        Get
            Return mFK_利用者
        End Get
    End Property

    Sub New(ByVal ParentFom As Form, ByVal argFK_利用者 As String)
        MyBase.New(ParentFom)
        mFK_利用者 = argFK_利用者
    End Sub

    Private m印刷ダイアログ As Dlg印刷_利用者情報_注意事項
    Protected mData As cデータ_利用者_注意事項

    ''' <summary>
    ''' Subclasses return the unfiltered records; the OK handler calls this once per click and then
    ''' keeps only the rows whose category matches.
    ''' </summary>
    Protected MustOverride Function Get印刷対象データリスト() As List(Of c記録系_基本)


    Protected Overrides Sub Create印刷Dialog()
        ' m印刷ダイアログ stays Nothing until this runs, and Dlg印刷 and every combo setup below
        ' dereference it.
        m印刷ダイアログ = New Dlg印刷_利用者情報_注意事項()

    End Sub
    Protected Overrides ReadOnly Property Dlg印刷() As AbstractDlg印刷_ダイアログ
        Get
            Return m印刷ダイアログ
        End Get
    End Property


    Protected Overrides Sub InvokeLoad時Controlセット()

        MyBase.InvokeLoad時Controlセット()

        'ダイアログ 初期セット
        With m印刷ダイアログ
            .lbl利用者.Text = Ger表示利用者氏名(Me.TargetFK_利用者)


            ' The date outside the frame defaults to the current date and time, and the user can
            ' change it.
            .date枠外作成年月日._My日付 = Now()

        End With

        make担当者ComboBox()
        make分類ComboBox()
        make事業所ComboBox()

    End Sub

    Private Sub make担当者ComboBox()

        With m印刷ダイアログ

            ' The blank first row is turned off before init so that "すべて" with an empty key can be
            ' inserted at index 0 instead; an empty key means no author filter.
            .combo作成者._Isリスト先頭に空行あり = False '強制的にAdd 
            .combo作成者._InitCombo()
            .combo作成者.Items.Insert(0, New cComboData("すべて", ""))

            '新規ならば ユーザーID
            If mFK_利用者 = "" Then
                .combo作成者._Selected職員Key = PropRes.LoginUserId
            Else
                ' For an existing recipient, the default author is that recipient's TantosyaId
                ' from the cache manager.
                .combo作成者._Selected職員Key = mCashManager.Get利用者情報(mFK_利用者).TantosyaId
            End If

        End With

    End Sub
    Private Sub make分類ComboBox()

        With m印刷ダイアログ.cmb分類
            .Items.Clear()
            .Items.Add(New cComboData("すべて", ""))


            '履歴項目があれば追加

            Dim cma分類 As New MyHistoryCombo()
            cma分類._Myデータ読込み("注意事項（分類）")

            Dim item As cComboData
            ' Saved category history follows the "すべて" entry, so real categories start at index 1.
            For Each item In cma分類.ComboBox1.Items
                .Items.Add(item)
            Next

            ' Index 0 is "すべて", whose empty key lets every category through the filter.
            .SelectedIndex = 0

        End With

    End Sub

    Private Sub make事業所ComboBox()

        With m印刷ダイアログ
            .MyComboBox自社事業所名称リスト1._InitCombo()
            ' Starts the office combo at index 0, chosen by the business mode.
            .MyComboBox自社事業所名称リスト1._SeletetedIndexBy業務モード(0)
        End With

    End Sub


    ''' <summary>
    ''' The base OK handler runs only when at least one filtered row remains; with none, the user
    ''' gets a message and the dialog stays open.
    ''' </summary>
    Protected Overrides Sub Dlg印刷_btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' A new data object on each OK, so nothing from an earlier print carries over.
        mData = New cデータ_利用者_注意事項()


        'データを絞り込む
        mData.詳細行リスト = Me.Get対象データ絞り込み(Me.Get印刷対象データリスト())
        'データがない場合

        If mData.詳細行リスト.Count = 0 Then
            MsgBox("印刷データがありません。" & vbCrLf & "※印刷条件を確認してください。")
            Exit Sub
        End If

        MyBase.Dlg印刷_btnOK_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Keeps the input order. With categories A, B, A and A selected, two rows are kept; with "すべて"
    ''' selected, all three are kept.
    ''' </summary>
    Private Function Get対象データ絞り込み(ByVal arg検索対象データリスト As List(Of c記録系_基本)) As List(Of c記録系_基本)

        Dim list新規 As New List(Of c記録系_基本)
        For Each C As c記録系_基本 In arg検索対象データリスト

            Dim bl1 As Boolean
            bl1 = False
            '注意事項
            bl1 = (Me.GetSelected分類コンボボックス = "" OrElse Me.GetSelected分類コンボボックス = C.分類)

            If bl1 Then

                list新規.Add(C)

            End If
        Next

        Return list新規

    End Function

    Private Function GetSelected分類コンボボックス() As String
        Dim SIndex As Integer = m印刷ダイアログ.cmb分類.SelectedIndex
        '-1の時は、すべてを選択
        If SIndex = -1 Then Return ""


        Dim cd作成者 As cComboData = CType(m印刷ダイアログ.cmb分類.SelectedItem, cComboData)

        Return cd作成者.内部キー

    End Function
    Protected ReadOnly Property GetSelected事業所名称() As String
        Get
            Return Me.m印刷ダイアログ.MyComboBox自社事業所名称リスト1._GetSelected事業所名称
        End Get
    End Property

    ''' <summary>
    ''' The dialog choices are read at print time, so mData reflects the settings the dialog held
    ''' when OK was pressed.
    ''' </summary>
    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))

        '印刷事業所名
        '事業所名
        Me.mData.指定_担当者ID = Me.m印刷ダイアログ.combo作成者._Selected職員Key
        Me.mData.分類名 = Me.GetSelected分類コンボボックス()
        Me.mData.作成年月日 = m印刷ダイアログ.date枠外作成年月日._My日付
        Me.mData.利用者氏名 = Ger表示利用者氏名(mFK_利用者)
        Me.mData.印刷用事業所名 = GetSelected事業所名称()


        ' For all recipients with a chosen category, a separate print routine is used.
        If mFK_利用者 = "" Then
            ' For all recipients with no category, this calls Print注意事項(…, True, False); for all
            ' recipients with a category, the last flag becomes True; for a single recipient, both
            ' flags are False.
            If Me.GetSelected分類コンボボックス = "" Then
                mData.Print注意事項(1, arg印刷データ, True, False)
            Else
                mData.Print注意事項_すべてかつ分類指定(1, arg印刷データ, True, True)
            End If


        Else
            mData.Print注意事項(1, arg印刷データ, False, False)

        End If

    End Sub
    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            ' Every print from this dialog uses vertical (たて) page orientation.
            Return en.印刷_方向.たて
        End Get
    End Property


    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "注意事項"
        End Get

    End Property

End Class
