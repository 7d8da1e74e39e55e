' Read-only views of fax send records: FaxSendItem holds one row of a send list, and
' FaxSendDetailItem adds the sent image. The setters are Friend, so only this assembly fills them
' in, as FaximoProvider does from service responses. Status texts, error texts, error checks and
' the detail-retention window all come from shared FaximoClient members, keyed by the stored
' codes. GetMetaInfo reads named fields back out of a '|'-separated subject, and GetFaxImage
' re-encodes the stored TIFF pages after rotating them.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
''' <summary>
''' 送信リスト時の戻り値
''' </summary>
''' <remarks>送信リスト用</remarks>
Public Class FaxSendItem
    ' 送信キー
    Private _sendKey As String
    ''' <summary>
    ''' The SendKey and SendSubKey pair is what GetSendDetails and ReSendFax take to address a send.
    ''' </summary>
    Public Property SendKey() As String
        Get
            Return _sendKey
        End Get
        Friend Set(ByVal value As String)
            _sendKey = value
        End Set
    End Property

    ' 送信サブキー
    Private _sendSubKey As String
    Public Property SendSubKey() As String
        Get
            Return _sendSubKey
        End Get
        Friend Set(ByVal value As String)
            _sendSubKey = value
        End Set
    End Property

    ' ユーザーキー
    Private _userKey As String
    Public Property UserKey() As String
        Get
            Return _userKey
        End Get
        Friend Set(ByVal value As String)
            _userKey = value
        End Set
    End Property

    ' 送信日時
    Private _sendDate As Date
    Public Property SendDate() As Date
        Get
            Return _sendDate
        End Get
        Friend Set(ByVal value As Date)
            _sendDate = value
        End Set
    End Property

    ' 送信先FAX番号
    Private _faxNumber As String
    Public Property FaxNumber() As String
        Get
            Return _faxNumber
        End Get
        Friend Set(ByVal value As String)
            _faxNumber = value
        End Set
    End Property

    ' 件名
    Private _subject As String
    Public Property Subject() As String
        Get
            Return _subject
        End Get
        Friend Set(ByVal value As String)
            _subject = value
        End Set
    End Property

    ' ページ数
    Private _pageCount As Integer
    Public Property PageCount() As Integer
        Get
            Return _pageCount
        End Get
        Friend Set(ByVal value As Integer)
            _pageCount = value
        End Set
    End Property

    ' 送信ステータスコード
    Private Property _statusCode As String
    Public Property StatusCode() As String
        Get
            Return _statusCode
        End Get
        Friend Set(ByVal value As String)
            _statusCode = value
        End Set
    End Property

    '送信ステータスエラーか キャンセルもエラー扱い
    Public ReadOnly Property StatusIsError() As Boolean
        Get
            Return FaximoClient.ResultStatusIsError(StatusCode)
        End Get
    End Property

    '詳細情報が保持されている可能性があるかをチェック
    Public ReadOnly Property HasDetailData As Boolean
        Get
            ' Error statuses have no detail to fetch, except code "9202", which falls through to
            ' the time check like a non-error status.
            If StatusIsError AndAlso StatusCode <> "9202" Then
                ' エラーで有る場合
                Return False
            End If
            ' Detail is assumed available while SendDate plus FaximoClient.DetailSaveSpan lies in
            ' the future; with a one-hour span, an item sent at 10:00 reports True until 11:00.
            Return SendDate.Add(FaximoClient.DetailSaveSpan) > DateTime.Now
        End Get
    End Property

    ' 送信ステータステキスト
    Public ReadOnly Property StatusText() As String
        Get
            Return FaximoClient.GetResultStatusText(_statusCode)
        End Get
    End Property

    '送信エラーコード
    Private Property _sendErrorCode As String
    Public Property SendErrorCode() As String
        Get
            Return _sendErrorCode
        End Get
        Friend Set(ByVal value As String)
            _sendErrorCode = value
        End Set
    End Property

    'エラーコードの文字列化
    Public ReadOnly Property SendErrorText() As String
        Get
            Return FaximoClient.GetSendErrorDescription(_sendErrorCode)
        End Get
    End Property

    ''' <summary>
    ''' 再送信データか
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property IsReSend() As Boolean
        Get
            ' A resend is recognised only by the "再送" prefix on the subject; Subject must be set,
            ' because StartsWith is called on it directly.
            Return Me.Subject.StartsWith("再送")
        End Get
    End Property

    ''' <summary>
    ''' keysで指定された項目を件名を|で区切ったものが指定された順番で埋まっていると仮定して
    ''' Dictionary(Of String, String)を作成する
    ''' @return お値は件名を|でsplit結果にはけで但し再送の場合は
    ''' プレフィックスが取り除かれているものとします
    ''' </summary>
    ''' <param name="keys">key配列</param>
    ''' <returns></returns>
    Public Function GetMetaInfo(ByVal ParamArray keys() As String) As Dictionary(Of String, String)
        Dim metaInfo As New Dictionary(Of String, String)
        Dim subjects As String() = Me.Subject.Split(CType("|", Char))
        If Me.IsReSend Then
            ' Only the first segment carries the resend prefix: "再送", optional digits, ':',
            ' digits, ':'. For example, "再送2:15:A001" becomes "A001".
            subjects(0) = System.Text.RegularExpressions.Regex.Replace(subjects(0), "^再送[0-9]*:[0-9]+:", "")
        End If
        ' Segments are matched to keys by position: keys ("id", Nothing, "name") on subject "A|B"
        ' give id=A and name=Nothing, because the Nothing key is skipped but still uses up index
        ' 1.
        For i As Int32 = 0 To keys.Length - 1
            If keys(i) Is Nothing Then
                Continue For
            End If

            If subjects.Length > i Then
                ' A key given twice makes Dictionary.Add throw ArgumentException.
                metaInfo.Add(keys(i), subjects(i))
            Else
                ' Keys beyond the last segment are still present, with a Nothing value.
                metaInfo.Add(keys(i), Nothing)
            End If
        Next
        Return metaInfo
    End Function
End Class

''' <summary>
''' 送信結果
''' </summary>
''' <remarks></remarks>
Public Class FaxSendDetailItem
    Inherits FaxSendItem
    ' 送信画像
    Private Property _faxImage As Byte()

    Public Property FaxImage() As Byte()
        Get
            Return _faxImage
        End Get
        Friend Set(ByVal value As Byte())
            _faxImage = value
        End Set
    End Property

    ''' <summary>
    ''' Tiff画像を取得する
    ''' </summary>
    ''' <param name="flipType">回転方法</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetFaxImage(ByVal flipType As RotateFlipType) As Byte()
        ' The output is a multi-page TIFF at 1 bit per pixel with no compression; the encoder is
        ' found by matching the TIFF format GUID, and frames are addressed as pages.
        Dim encoders() As ImageCodecInfo = ImageCodecInfo.GetImageEncoders()
        Dim tiffCodec = Array.Find(encoders, Function(input As ImageCodecInfo) input.FormatID = System.Drawing.Imaging.ImageFormat.Tiff.Guid)
        Dim encoderParam = New EncoderParameters(3)
        encoderParam.Param(0) = New EncoderParameter(Encoder.SaveFlag, CLng(EncoderValue.MultiFrame))
        encoderParam.Param(1) = New EncoderParameter(Encoder.ColorDepth, 1L)
        encoderParam.Param(2) = New EncoderParameter(Encoder.Compression, CLng(EncoderValue.CompressionNone))
        Dim frameDim = New FrameDimension(FrameDimension.Page.Guid)

        ' FaxImage must be set, because the MemoryStream is built directly on it.
        Using stream = New MemoryStream(FaxImage)

                Using img = Image.FromStream(stream)
                    Dim framecount = img.GetFrameCount(frameDim)

                    ' Each page is turned in place and saved to a file, which gets them all: Mono's libgdiplus has
                    ' no SaveAdd and writes only the first page of a TIFF saved to a stream.
                    For i As Integer = framecount - 1 To 0 Step -1
                        img.SelectActiveFrame(frameDim, i)
                        img.RotateFlip(flipType)
                    Next
                    ' The loop ends on frame 0, so the save starts from the first page; the
                    ' temporary file is read back whole and then deleted.
                    Dim tiffFile As String = Path.GetTempFileName()
                    img.Save(tiffFile, tiffCodec, encoderParam)
                    Dim r = File.ReadAllBytes(tiffFile)
                    File.Delete(tiffFile)
                    Return r
                End Using
        End Using
    End Function
End Class
