''' <summary>
''' A picture box for a photo kept in T_バイナリ (through cデータ_バイナリ管理) as Base64 text of
''' its JPEG or PNG bytes. The user sets the picture by dropping an image (file or bitmap) on it
''' or through its context menu; each such change raises TextChanged. While empty it shows
''' _初期表示Image.
''' </summary>
Public Class MyImage
    Inherits UserControl

    Private mOrg As Image
    Private WithEvents mnu As New ContextMenuStrip

    Public Property _初期表示Image() As Image
    ''' <summary>True: drawn in its own proportions; False: stretched over the box.</summary>
    Public Property _IsOrg拡大率() As Boolean
    Public Property _IsThumbnail() As Boolean
    Public Property _Isコンテクスト非表示() As Boolean
    ''' <summary>True: a picture set by the user is shrunk to fit _変換サイズWidth × _変換サイズHeight.</summary>
    Public Property _Isサイズ変換() As Boolean
    Public Property _変換サイズWidth() As Integer = 1024
    Public Property _変換サイズHeight() As Integer = 768
    ''' <summary>True: stored as JPEG, otherwise as PNG.</summary>
    Public Property _Jpeg形式で保存() As Boolean
    ''' <summary>True: the picture can be dragged out of the box onto another.</summary>
    Public Property Isドラッグアンドドロップ開始サポート() As Boolean

    Public Sub New()
        DoubleBuffered = True
        BorderStyle = BorderStyle.FixedSingle
        mnu.Items.Add("画像ファイルを開く...", Nothing, AddressOf 開く_Click)
        mnu.Items.Add("画像を削除", Nothing, Sub(s, e) ユーザー設定(Nothing))
    End Sub

    Public Property _MyOrgImage() As Image
        Get
            Return mOrg
        End Get
        Set(ByVal value As Image)
            mOrg = value
            Invalidate()
        End Set
    End Property

    Public Function _IsEmpty() As Boolean
        Return mOrg Is Nothing
    End Function

    Public Sub _Clear()
        _MyOrgImage = Nothing
    End Sub

    ''' <summary>Shows the picture of stored text ("" clears).</summary>
    Public Sub _Data2Screen(ByVal data As String)
        If String.IsNullOrEmpty(data) Then
            _MyOrgImage = Nothing
        Else
            Using ms As New IO.MemoryStream(Convert.FromBase64String(data))
                _MyOrgImage = New Bitmap(Image.FromStream(ms))
            End Using
        End If
    End Sub

    ''' <summary>The picture as stored text, "" while empty.</summary>
    Public Function _Screen2Data() As String
        If mOrg Is Nothing Then Return ""
        Using ms As New IO.MemoryStream
            mOrg.Save(ms, If(_Jpeg形式で保存, Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Png))
            Return Convert.ToBase64String(ms.ToArray)
        End Using
    End Function

    Public Sub _LoadData(ByVal key As String)
        _Data2Screen(If(key = "", "", New cデータ_バイナリ管理().Loadバイナリ(key)))
    End Sub

    ''' <summary>
    ''' Writes the picture under key with ado, keeping the caller's lock: the key's old row is marked
    ''' deleted and, unless the box is empty, a new row is appended on the same record set.
    ''' </summary>
    Public Sub _SaveData(ByVal ado As cAdo, ByVal key As String)
        If key = "" Then Return
        cデータ_バイナリ管理._SharedDeleteバイナリ(ado, key, True)
        If mOrg Is Nothing Then Return
        ado.Append()
        ado.SetString("キー", key)
        ado.SetString("データ", _Screen2Data())
        ado.Update()
    End Sub

    Public Shared Sub _DeleteData(ByVal key As String)
        cデータ_バイナリ管理._SharedDeleteバイナリ(New cAdo(True), key)
    End Sub

    ''' <summary>img scaled into w × h; is縦横比保持 keeps its proportions (the result may be smaller in one way). No picture gives a blank w × h one (the FAX sheet sizes its logo cell from it).</summary>
    Public Function createThumbnail(ByVal img As Image, ByVal w As Integer, ByVal h As Integer, ByVal is縦横比保持 As Boolean) As Image
        If img Is Nothing Then Return New Bitmap(w, h)
        Dim sz As Size = If(is縦横比保持, 縮尺(img.Size, New Size(w, h)), New Size(w, h))
        Dim bm As New Bitmap(Math.Max(1, sz.Width), Math.Max(1, sz.Height))
        Using g As Graphics = Graphics.FromImage(bm)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(img, 0, 0, bm.Width, bm.Height)
        End Using
        Return bm
    End Function

    Private Shared Function 縮尺(ByVal s As Size, ByVal 枠 As Size) As Size
        Dim r As Double = Math.Min(枠.Width / s.Width, 枠.Height / s.Height)
        Return New Size(CInt(s.Width * r), CInt(s.Height * r))
    End Function

    Private Sub ユーザー設定(ByVal img As Image)
        If img IsNot Nothing AndAlso _Isサイズ変換 AndAlso (img.Width > _変換サイズWidth OrElse img.Height > _変換サイズHeight) Then
            img = createThumbnail(img, _変換サイズWidth, _変換サイズHeight, True)
        End If
        _MyOrgImage = img
        OnTextChanged(EventArgs.Empty)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim img As Image = If(mOrg, _初期表示Image)
        If img Is Nothing Then Return
        Dim r As Rectangle = ClientRectangle
        If _IsOrg拡大率 OrElse _IsThumbnail Then
            Dim sz As Size = 縮尺(img.Size, r.Size)
            r = New Rectangle((r.Width - sz.Width) \ 2, (r.Height - sz.Height) \ 2, sz.Width, sz.Height)
        End If
        e.Graphics.DrawImage(img, r)
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        If e.Button = MouseButtons.Right AndAlso Not _Isコンテクスト非表示 Then
            mnu.Show(Me, e.Location)
        ElseIf e.Button = MouseButtons.Left AndAlso Isドラッグアンドドロップ開始サポート AndAlso mOrg IsNot Nothing Then
            DoDragDrop(New DataObject(DataFormats.Bitmap, mOrg), DragDropEffects.Copy)
        End If
    End Sub

    Protected Overrides Sub OnDragEnter(ByVal e As DragEventArgs)
        MyBase.OnDragEnter(e)
        If e.Data.GetDataPresent(DataFormats.FileDrop) OrElse e.Data.GetDataPresent(DataFormats.Bitmap) Then e.Effect = DragDropEffects.Copy
    End Sub

    Protected Overrides Sub OnDragDrop(ByVal e As DragEventArgs)
        MyBase.OnDragDrop(e)
        If e.Data.GetDataPresent(DataFormats.Bitmap) Then
            ユーザー設定(CType(e.Data.GetData(DataFormats.Bitmap), Image))
        ElseIf e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ファイル設定(CType(e.Data.GetData(DataFormats.FileDrop), String())(0))
        End If
    End Sub

    Private Sub 開く_Click(ByVal sender As Object, ByVal e As EventArgs)
        Using d As New OpenFileDialog With {.Filter = "画像|*.jpg;*.jpeg;*.png;*.bmp;*.gif"}
            If d.ShowDialog(Me) = DialogResult.OK Then ファイル設定(d.FileName)
        End Using
    End Sub

    Private Sub ファイル設定(ByVal path As String)
        Try
            Using img As Image = Image.FromFile(path)
                ユーザー設定(New Bitmap(img))
            End Using
        Catch ex As OutOfMemoryException
            MsgBox("画像ファイルではありません。" & vbCr & path)
        End Try
    End Sub
End Class
