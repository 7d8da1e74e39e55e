' Holds the layout for a table printed through ActiveReports: a title cell, header and detail
' column lists, and row heights. Each column is a 列情報 carrying its text, width, alignment, font,
' spacing, border and padding, with shared defaults used for missing arguments. Setting タイトル
' measures its text on the class's own Page to fill in the title row height, unless that height is
' already non-zero.
Namespace FcReports
Partial Public Class c印刷関連
    ''' <summary>
    ''' テーブル表示用クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class テーブル_レイアウト
        ''' <summary>
        ''' A page that is never printed, kept only so that 表示高さ取得 can measure text with a chosen
        ''' font.
        ''' </summary>
        Public Page As New DataDynamics.ActiveReports.Document.Page

        Public Class 列情報
            Private Shared デフォルトのフォント As System.Drawing.Font
            Private Shared デフォルトの余白 As DataDynamics.ActiveReports.PaddingEx

            ''' <summary>
            ''' Every argument is optional; the font and padding fall back to the shared defaults
            ''' when they are not given.
            ''' </summary>
            Public Sub New(Optional 値 As String = "", Optional 幅 As Single = 2, Optional 位置 As DataDynamics.ActiveReports.TextAlignment = Nothing, Optional 縦位置 As DataDynamics.ActiveReports.VerticalTextAlignment = Nothing, Optional フォント As System.Drawing.Font = Nothing, Optional 行間 As Single = 0, Optional 文字間 As Single = 0, Optional Border As DataDynamics.ActiveReports.Border = Nothing, Optional Padding As DataDynamics.ActiveReports.PaddingEx = Nothing)

                Me.値 = 値
                Me.幅 = 幅
                Me.位置 = 位置
                Me.縦位置 = 縦位置
                If フォント Is Nothing Then
                    Me.フォント = デフォルトのフォント
                Else
                    Me.フォント = フォント
                End If
                Me.行間 = 行間
                Me.文字間 = 文字間
                ' With no border given, the border created with the field is used and set to
                ' solid.
                If Border Is Nothing Then
                    Me.Border.Style = DataDynamics.ActiveReports.BorderLineStyle.Solid
                Else
                    Me.Border = Border
                End If
                If Padding = Nothing Then
                    Me.Padding = デフォルトの余白
                Else
                    Me.Padding = Padding
                End If

            End Sub

            Public 幅 As Single
            Public 値 As String
            Public 位置 As DataDynamics.ActiveReports.TextAlignment
            Public 縦位置 As DataDynamics.ActiveReports.VerticalTextAlignment
            Public フォント As System.Drawing.Font
            Public 行間 As Single = 0           '任意項目 ｰｰ基準よりも低い
            Public 文字間 As Single = 0         '任意項目 ｰｰ基準よりも広い
            Public Border As New DataDynamics.ActiveReports.Border
            Public Padding As New DataDynamics.ActiveReports.PaddingEx

        End Class

        Private mタイトル As 列情報
        ''' <summary>
        ''' The getter creates an empty column on first read, so タイトル never returns Nothing.
        ''' </summary>
        Public Property タイトル As 列情報
            Get
                If mタイトル Is Nothing Then mタイトル = New 列情報
                Return mタイトル
            End Get
            Set(value As 列情報)
                mタイトル = value
                If 行高さ_タイトル = 0 Then
                    ' 表示高さ取得 measures with the page font, so a given font is set before
                    ' measuring.
                    If mタイトル.フォント IsNot Nothing Then Page.Font = mタイトル.フォント
                    行高さ_タイトル = 表示高さ取得(Page, mタイトル.値, mタイトル.幅)
                End If
            End Set
        End Property
        ''' <summary>
        ''' Zero means not measured yet; the タイトル setter only measures while it is zero, so set this
        ''' to 0 again before reassigning タイトル if the height should be recomputed.
        ''' </summary>
        Public 行高さ_タイトル As Single = 0
        ''' <summary>
        ''' Default header and detail row heights, used as they stand unless the caller changes
        ''' them.
        ''' </summary>
        Public 行高さ_Head As Single = 0.3
        Public 行高さ_Detail As Single = 0.3
        Public 列情報_Head As New List(Of 列情報)
        Public 列情報_Detail As New List(Of 列情報)
        Public 行高さ_Auto As Boolean = True

    End Class

End Class
End Namespace
