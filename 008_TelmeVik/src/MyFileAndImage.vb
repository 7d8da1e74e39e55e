''' <summary>
''' Drop box for a file or an image; the screens keep the box a drag ended on
''' (mBrivariaModule.MyFileAndImage_DroppedBox).
''' </summary>
Public Class MyFileAndImage
    Inherits UserControl
End Class
