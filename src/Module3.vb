Imports System
Imports DevComponents.BubbleBar
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging


Module Module3
    Public Class Win32

        Public Declare Function BitBlt Lib "gdi32" (ByVal hDestDC As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As Integer, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal dwRop As Integer) As Integer
        Public Declare Function GetWindowDC Lib "user32" (ByVal hwnd As Integer) As Integer
        Public Declare Function ReleaseDC Lib "user32" (ByVal hwnd As Integer, ByVal hdc As Integer) As Integer
        Public Const SRCCOPY As Integer = &HCC0020


    End Class

    ''' <summary>
    ''' Copies the control's window, including its frame, from the screen. Anything covering it at
    ''' that moment ends up in the bitmap. The caller owns the returned Bitmap.
    ''' </summary>
    Public Class Hardcopy
        Public Shared Function CreateBitmap(ByVal Control As Control) As Bitmap
            Dim hWnd As Integer = Control.Handle.ToInt32()
            Dim bitmap As Bitmap = New Bitmap(Control.Width, Control.Height)
            Dim dstGraphics As Graphics = Graphics.FromImage(bitmap)
            Dim srcDC As Integer = Win32.GetWindowDC(hWnd)
            Dim dstDC As IntPtr = dstGraphics.GetHdc()
            Win32.BitBlt(dstDC.ToInt32(), 0, 0, Control.Width, Control.Height, srcDC, 0, 0, Win32.SRCCOPY)
            ' The destination HDC must be released before the Graphics or the bitmap is used
            ' again. The window DC is returned after the copy.
            dstGraphics.ReleaseHdc(dstDC)
            Win32.ReleaseDC(hWnd, srcDC)
            Return bitmap
        End Function
    End Class
End Module
