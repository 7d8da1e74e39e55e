' Captures the primary screen into a PNG file the moment an instance is constructed. A memory DC
' and a compatible bitmap are created from the desktop window's DC, and BitBlt copies the screen
' into them. The result is turned into a managed Bitmap before the GDI handles are restored and
' released. Saving to a fixed path then reports success or the error in a message box.
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms

Public Class cキャプチャ
    <DllImportAttribute("user32.dll")> _
    Private Shared Function GetDesktopWindow() As IntPtr
    End Function
    <DllImportAttribute("user32.dll")> _
    Private Shared Function GetWindowDC(ByVal handle As IntPtr) As IntPtr
    End Function
    <DllImportAttribute("gdi32.dll")> _
    Private Shared Function CreateCompatibleDC(ByVal hSrc As IntPtr) As IntPtr
    End Function
    <DllImportAttribute("gdi32.dll")> _
    Private Shared Function CreateCompatibleBitmap(ByVal hSrc As IntPtr, ByVal width As Integer, ByVal height As Integer) As IntPtr
    End Function
    <DllImportAttribute("gdi32.dll")> _
    Private Shared Function SelectObject(ByVal hSrc As IntPtr, ByVal hObj As IntPtr) As IntPtr
    End Function
    <DllImportAttribute("gdi32.dll")> _
    Private Shared Sub DeleteObject(ByVal hSrc As IntPtr)
    End Sub
    <DllImportAttribute("gdi32.dll")> _
    Private Shared Sub DeleteDC(ByVal hSrc As IntPtr)
    End Sub
    <DllImportAttribute("user32.dll")> _
    Private Shared Sub ReleaseDC(ByVal hSrc As IntPtr, ByVal hObj As IntPtr)
    End Sub
    <DllImportAttribute("gdi32.dll")> _
    Private Shared Function BitBlt(ByVal hDest As IntPtr, ByVal x1 As Integer, ByVal y1 As Integer, ByVal w1 As Integer, ByVal h1 As Integer, ByVal hSrc As IntPtr, ByVal w2 As Integer, ByVal h2 As Integer, ByVal opt As Integer) As Integer
    End Function

    Public Sub New()
        Dim hDesk As IntPtr
        Dim hSrc As IntPtr
        Dim hDC As IntPtr
        Dim hDest As IntPtr
        Dim hBmp As IntPtr
        Dim hDefBmp As IntPtr

        ' Only the primary screen's size is used, copied from origin 0,0.
        Dim desktop As System.Drawing.Size = _
        Screen.PrimaryScreen.Bounds.Size
        Dim bmp As Bitmap
        Dim r As Integer

        hDesk = GetDesktopWindow()
        hSrc = GetWindowDC(hDesk)
        hDest = CreateCompatibleDC(hSrc)
        hBmp = CreateCompatibleBitmap(hSrc, desktop.Width, desktop.Height)
        ' The previously selected bitmap is kept so it can be selected back before hBmp is
        ' deleted.
        hDefBmp = SelectObject(hDest, hBmp)
        r = BitBlt(hDest, 0, 0, desktop.Width, desktop.Height, hSrc, 0, 0, &H40CC0020)
        ' The managed Bitmap is created before the GDI objects are released, which lets hBmp be
        ' deleted right after.
        bmp = Bitmap.FromHbitmap(hBmp)

        'GDIオブジェクトの破棄
        SelectObject(hDest, hDefBmp)
        DeleteObject(hBmp)
        DeleteDC(hDest)
        ReleaseDC(hDesk, hSrc)

        ' A save failure shows the error and returns without the completion message; Finally
        ' disposes the bitmap on both paths.
        Try
            bmp.Save("e:\キャプチャー.png")
        Catch ex As ExternalException
            MsgBox(ex.Message)
            Return
        Finally
            bmp.Dispose()
        End Try
        MsgBox("キャプチャが終了しました")
    End Sub
End Class
