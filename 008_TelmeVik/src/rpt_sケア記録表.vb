' Prints care records as an ActiveReports detail listing bound to a DataTable, which the
' constructor receives with the record-time header text and which _AddRowデータ can extend. For each
' record, Detail_Format reads the row at its own counter to set the picture, an optional page
' break and optional bold, framed emphasis. Detail_BeforePrint then evens out control heights and
' sizes the frame shapes, reading rows through a separate counter. Both counters stay aligned with
' mデータ only if each record is formatted and printed once, in table order.
Imports DataDynamics.ActiveReports 
Imports DataDynamics.ActiveReports.Document 

Public Class rpt_sケア記録表

#Region " メンバー変数 "
    Protected mデータ As System.Data.DataTable
    Public ReadOnly Property データ() As System.Data.DataTable
        Get
            Return mデータ
        End Get
    End Property
    ''' <summary>
    ''' Row index for BeforePrint. It is kept apart from mDetail_FormatCount because each event
    ''' advances its own counter.
    ''' </summary>
    Protected mDetailCount As Integer = 0
    Protected mDetail_FormatCount As Integer = 0
#End Region

#Region " コンストラクタ "
    Public Sub New()
        MyBase.New()

        ' この呼び出しは、デザイナで必要です。
        InitializeComponent()
    End Sub
#End Region

    ''' <summary>
    ''' Only this constructor fills mデータ, which both detail handlers index into.
    ''' </summary>
    Public Sub New(ByVal データ As System.Data.DataTable, ByVal 記録日時タイトル As String)
        MyBase.New()
        InitializeComponent()

        mデータ = データ
        DataSource = mデータ
        txtH記録日時.Text = 記録日時タイトル

    End Sub
    ''' <summary>
    ''' Element i is copied to column i. An array longer than the column count fails at the first
    ''' extra index, and a shorter one leaves the later columns at their defaults.
    ''' </summary>
    Public Sub _AddRowデータ(ByVal 文字列_配列 As String())
        Dim row As DataRow = mデータ.NewRow

        Dim i As Integer
        For i = 0 To 文字列_配列.Length - 1
            row(i) = 文字列_配列(i)
        Next

        mデータ.Rows.Add(row)
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint

        '-- 項目の高さの揃え
        BeforePrint_高さの調整処理()

        '-- 強調表示の書式設定
        If mデータ.Columns.Contains("強調表示") Then
            ' Upper-casing and comparing with "TRUE" accepts a Boolean True or any casing of the
            ' string. DBNull becomes an empty string, so it counts as not emphasized.
            If UCase(mデータ.Rows(mDetailCount)("強調表示").ToString) = True.ToString.ToUpper Then

                ' The frames reach 0.012 below the date box only when this is the last row or the
                ' next row is also emphasized. For example, a 0.5 box gives 0.512 frames, and
                ' otherwise the frames stay at 0.5.
                Dim font = txtV記録日時.Font

                '-- 次の行を参照して、枠を描く
                If mDetailCount >= mデータ.Rows.Count - 1 OrElse _
                    UCase(mデータ.Rows(mDetailCount + 1)("強調表示").ToString) = True.ToString.ToUpper Then
                    '-- 　　　　　　　　　　　　　　　　　　　　　　　　　             　ここの比較処理は
                    '-- 　　　　　　　　　　　　　　　　　　　　　　　　　             　Boolで比べると駄目
                    Shape1.Height = txtV記録日時.Height + 0.012
                    Shape2.Height = txtV記録日時.Height + 0.012
                    Shape3.Height = txtV記録日時.Height + 0.012
                    Shape4.Height = txtV記録日時.Height + 0.012
                Else
                    Shape1.Height = txtV記録日時.Height
                    Shape2.Height = txtV記録日時.Height
                    Shape3.Height = txtV記録日時.Height
                    Shape4.Height = txtV記録日時.Height
                End If

                font = Nothing

            Else

                Dim font = txtV記録日時.Font

                ' The heights are reset here too, because sizes set for an earlier record stay on
                ' the shared shapes.
                Shape1.Height = txtV記録日時.Height
                Shape2.Height = txtV記録日時.Height
                Shape3.Height = txtV記録日時.Height
                Shape4.Height = txtV記録日時.Height

                font = Nothing
            End If
        End If

        mDetailCount += 1
    End Sub

    ''' <summary>
    ''' The first pass finds the tallest TextBox and the second grows every shorter TextBox or Shape
    ''' to that height, without shrinking anything; boxes of 0.2 and 0.5 both end at 0.5. Controls
    ''' are matched by exact type name, so subclasses are skipped.
    ''' </summary>
    Public Overridable Sub BeforePrint_高さの調整処理()

        If mデータ.Rows.Count = 0 Then Exit Sub

        '-- 高さ調整用
        Dim 最大高さ As Single = 0
        Dim oControl As DataDynamics.ActiveReports.ARControl
        Dim oTextBox As DataDynamics.ActiveReports.TextBox
        Dim oShape As DataDynamics.ActiveReports.Shape

        '-- 最大の高さを求める
        For Each oControl In Detail.Controls
            Dim 型 As String = oControl.GetType.ToString
            If 型 = GetType(DataDynamics.ActiveReports.TextBox).ToString Then
                oTextBox = oControl
                If 最大高さ < oTextBox.Height Then 最大高さ = oTextBox.Height
            End If
        Next

        '-- 全てのコントロールに適用
        For Each oControl In Detail.Controls
            Dim 型 As String = oControl.GetType.ToString
            '-- TextBox
            If 型 = GetType(DataDynamics.ActiveReports.TextBox).ToString Then
                oTextBox = oControl
                If oTextBox.Height < 最大高さ Then oTextBox.Height = 最大高さ

                '-- Shape
            ElseIf 型 = GetType(DataDynamics.ActiveReports.Shape).ToString Then
                oShape = oControl
                If oShape.Height < 最大高さ Then oShape.Height = 最大高さ
            End If
        Next

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        ' Needs a 内容_img column; an empty or DBNull value clears the picture back to its designed 2 mm height.
        If mデータ.Rows(mDetail_FormatCount)("内容_img").ToString <> "" Then
            Dim oMyImage As New MyImage

            oMyImage._LoadData(
                mデータ.Rows(mDetail_FormatCount)("内容_img").ToString)
            ' The 内容_img text goes to MyImage._LoadData and its _MyOrgImage is shown. 2.44094491
            ' inches is 62 mm.
            picV内容.Image = _
                oMyImage._MyOrgImage

            picV内容.Height = 2.44094491
        Else
            picV内容.Image = Nothing
            picV内容.Height = 0.07874016
        End If

        '-- 改ページ条件判定

        If mデータ.Columns.Contains("PageBreak") Then
            ' NewPage.After breaks after this record. The Else resets the setting, since it would
            ' otherwise carry over to later records.
            If UCase(mデータ.Rows(mDetail_FormatCount)("PageBreak").ToString) = True.ToString.ToUpper Then
                Detail.NewPage = NewPage.After
            Else
                Detail.NewPage = NewPage.None
            End If
        End If

        '-- 強調表示の書式設定
        If mデータ.Columns.Contains("強調表示") Then
            If UCase(mデータ.Rows(mDetail_FormatCount)("強調表示").ToString) = True.ToString.ToUpper Then

                Dim font = txtV記録日時.Font
                Dim font_bold As New System.Drawing.Font(font.FontFamily, font.Size, FontStyle.Bold)
                txtV記録日時.Font = font_bold
                txtV分類.Font = font_bold
                txtV内容.Font = font_bold
                txtV報告者.Font = font_bold

                Shape1.LineWeight = 2
                Shape2.LineWeight = 2
                Shape3.LineWeight = 2
                Shape4.LineWeight = 2

                ' Shapes 2 to 4 start 0.006 left of their box and are 0.012 wider, so they
                ' overhang 0.006 on each side. Shape1 keeps the box's left edge and overhangs only
                ' on the right.
                Shape1.Left = txtV記録日時.Left
                Shape2.Left = txtV分類.Left - 0.006
                Shape3.Left = txtV内容.Left - 0.006
                Shape4.Left = txtV報告者.Left - 0.006

                Shape1.Width = txtV記録日時.Width + 0.006
                Shape2.Width = txtV分類.Width + 0.012
                Shape3.Width = txtV内容.Width + 0.012
                Shape4.Width = txtV報告者.Width + 0.012

                font = Nothing

            Else

                Dim font = txtV記録日時.Font
                ' Regular style, zero line weight and exact box bounds undo any emphasis applied
                ' to an earlier record.
                Dim font_bold As New System.Drawing.Font(font.FontFamily, font.Size, FontStyle.Regular)
                txtV記録日時.Font = font_bold
                txtV分類.Font = font_bold
                txtV内容.Font = font_bold
                txtV報告者.Font = font_bold

                Shape1.LineWeight = 0
                Shape2.LineWeight = 0
                Shape3.LineWeight = 0
                Shape4.LineWeight = 0

                Shape1.Left = txtV記録日時.Left
                Shape2.Left = txtV分類.Left
                Shape3.Left = txtV内容.Left
                Shape4.Left = txtV報告者.Left

                Shape1.Width = txtV記録日時.Width
                Shape2.Width = txtV分類.Width
                Shape3.Width = txtV内容.Width
                Shape4.Width = txtV報告者.Width

                font = Nothing
            End If
        End If

        ' This runs even without the optional columns, so the next Format reads the next row.
        mDetail_FormatCount += 1
    End Sub
End Class
