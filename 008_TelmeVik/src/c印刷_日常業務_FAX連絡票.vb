''' <summary>
''' Prints one FAX contact-sheet record in portrait orientation under the document name FAX連絡票. The
''' constructor keeps the record, and Create印刷Dialog supplies the print dialog. doPrint各計画書毎の印刷
''' copies the record into a cデータ_日常業務_FAX連絡票_検索印刷用. It adds the sender office chosen in that
''' dialog's combo box and lets that class lay out the page.
''' </summary>
Public Class c印刷_日常業務_FAX連絡票
    Inherits Abstract印刷_日常業務

    Private mData As c記録系_基本
    Private m印刷ダイアログ As Dlg印刷_日常業務_FAX連絡票
    Public Sub New(ByVal ParentFom As Windows.Forms.Form, ByVal argTargetデータ As c記録系_基本)
        MyBase.New(ParentFom)
        mData = argTargetデータ

    End Sub
    Protected Overrides Sub Create印刷Dialog()
        Me.m印刷ダイアログ = New Dlg印刷_日常業務_FAX連絡票
    End Sub

    Protected Overrides ReadOnly Property Dlg印刷ダイアログ_日常業務() As AbstractDlg印刷_日常業務
        Get
            Return Me.m印刷ダイアログ
        End Get
    End Property

    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))

        Dim FAX As New cデータ_日常業務_FAX連絡票_検索印刷用
        ' mData is referenced explicitly on every line, so the With block adds nothing to these
        ' assignments.
        With mData
            FAX.年月日 = mData.年月日
            FAX.時刻 = mData.時刻
            FAX.区分 = mData.区分
            FAX.宛先_種類 = mData.宛先_種類
            FAX.宛先_内容 = mData.宛先_内容
            FAX.作成者 = mData.作成者
            FAX.表題 = mData.表題
            FAX.宛先_内容 = mData.宛先_内容
            FAX.内容 = mData.内容
            ' This later assignment wins, so the printed staff name comes from 報告者, the field
            ' loaded from the 作成者 column.
            FAX.作成者 = mData.報告者

            FAX.送信先 = mData.送信先
            FAX.担当者1 = mData.担当者1
            FAX.担当者2 = mData.担当者2
            FAX.TEL = mData.TEL
            FAX.FAX = mData.FAX
            FAX.送信枚数 = mData.送信枚数

        End With
        ' The selection is read from the dialog made by Create印刷Dialog, so that dialog must exist
        ' before this method runs.
        FAX.印刷用_PK_事業所番号 = Me.m印刷ダイアログ.MyComboBox自社事業所名称リスト1._GetSelected事業所PK_Key
        FAX.印刷用_事業所名称 = Me.m印刷ダイアログ.MyComboBox自社事業所名称リスト1._GetSelected事業所名称
        FAX.印刷用_Selected住宅 = Me.m印刷ダイアログ.MyComboBox自社事業所名称リスト1._Selected住宅施設

        FAX.PrintFAX連絡票(arg印刷データ)

    End Sub

    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Return en.印刷_方向.たて
        End Get
    End Property

    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "FAX連絡票"
        End Get
    End Property

End Class
