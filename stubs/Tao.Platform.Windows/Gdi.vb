' Stand-in for Tao.Platform.Windows.Gdi (gdi32): the pixel-format, SwapBuffers and font members CtlGL calls, over
' GLX and System.Drawing. An X window's visual is fixed, so the only pixel format offered is the window's own
' visual (its VisualID is the format number). Fonts are System.Drawing fonts kept behind handles.
Imports System.Runtime.InteropServices

Namespace Tao.Platform.Windows

    Public NotInheritable Class Gdi

        Private Sub New()
        End Sub

        Public Const PFD_DOUBLEBUFFER As Integer = 1
        Public Const PFD_DRAW_TO_WINDOW As Integer = 4
        Public Const PFD_SUPPORT_OPENGL As Integer = &H20
        Public Const PFD_GENERIC_ACCELERATED As Integer = &H1000

        <StructLayout(LayoutKind.Sequential)> Public Structure PIXELFORMATDESCRIPTOR
            Public nSize, nVersion As Short
            Public dwFlags As Integer
            Public iPixelType, cColorBits, cRedBits, cRedShift, cGreenBits, cGreenShift, cBlueBits, cBlueShift, cAlphaBits, cAlphaShift As Byte
            Public cAccumBits, cAccumRedBits, cAccumGreenBits, cAccumBlueBits, cAccumAlphaBits, cDepthBits, cStencilBits, cAuxBuffers, iLayerType, bReserved As Byte
            Public dwLayerMask, dwVisibleMask, dwDamageMask As Integer
        End Structure

        ''' <summary>CtlGL only hands an array of these to wglUseFontOutlinesA and reads none of them.</summary>
        Public Structure GLYPHMETRICSFLOAT
            Public gmfCellIncX As Single
        End Structure

        ''' <summary>The window's own visual as format number, if it is an RGBA double-buffered GL visual with depth; else 0.</summary>
        Public Shared Function ChoosePixelFormat(ByVal deviceContext As IntPtr, ByRef pixelFormatDescriptor As PIXELFORMATDESCRIPTOR) As Integer
            Dim s As Glx.Surface = Nothing
            If Not Glx.Surfaces.TryGetValue(deviceContext, s) Then Return 0
            Dim tpl = Marshal.AllocHGlobal(64), n As Integer
            Try
                SyncLock Glx.Lock
                    For i = 0 To 63 : Marshal.WriteByte(tpl, i, 0) : Next
                    Marshal.WriteIntPtr(tpl, 8, New IntPtr(s.VisualId))
                    If s.Visual = IntPtr.Zero Then s.Visual = Glx.XGetVisualInfo(Glx.Display, New IntPtr(1), tpl, n)
                    If s.Visual = IntPtr.Zero Then Return 0
                    Dim gl, rgba, dbl, depth As Integer
                    Glx.glXGetConfig(Glx.Display, s.Visual, 1, gl)        ' GLX_USE_GL
                    Glx.glXGetConfig(Glx.Display, s.Visual, 4, rgba)      ' GLX_RGBA
                    Glx.glXGetConfig(Glx.Display, s.Visual, 5, dbl)       ' GLX_DOUBLEBUFFER
                    Glx.glXGetConfig(Glx.Display, s.Visual, 12, depth)    ' GLX_DEPTH_SIZE
                    If gl = 0 OrElse rgba = 0 OrElse dbl = 0 OrElse depth = 0 Then Return 0
                End SyncLock
            Finally
                Marshal.FreeHGlobal(tpl)
            End Try
            Return s.VisualId
        End Function

        Public Shared Function SetPixelFormat(ByVal deviceContext As IntPtr, ByVal pixelFormat As Integer, ByRef pixelFormatDescriptor As PIXELFORMATDESCRIPTOR) As Boolean
            Dim s As Glx.Surface = Nothing
            Return Glx.Surfaces.TryGetValue(deviceContext, s) AndAlso s.Visual <> IntPtr.Zero AndAlso pixelFormat = s.VisualId
        End Function

        ''' <summary>
        ''' Swaps, then copies the frame (still in the back buffer under Mesa's drisw) to the front buffer, which
        ''' drisw would otherwise read back as black: CtlGL reads GL_FRONT after the swap (GrabImage, DisplayScale).
        ''' </summary>
        Public Shared Function SwapBuffers(ByVal deviceContext As IntPtr) As Boolean
            Dim s As Glx.Surface = Nothing
            SyncLock Glx.Lock
                Glx.glXSwapBuffers(Glx.Display, deviceContext)
                If Glx.glXGetCurrentDrawable() <> deviceContext OrElse Not Glx.Surfaces.TryGetValue(deviceContext, s) Then Return True
                Dim rb, db As Integer, scissor = Glx.glIsEnabled(&HC11) <> 0  ' GL_SCISSOR_TEST
                Glx.glGetIntegerv(&HC02, rb) : Glx.glGetIntegerv(&HC01, db)   ' GL_READ_BUFFER, GL_DRAW_BUFFER
                If scissor Then Glx.glDisable(&HC11)
                Glx.glReadBuffer(&H405) : Glx.glDrawBuffer(&H404)             ' GL_BACK -> GL_FRONT
                Glx.glBlitFramebuffer(0, 0, s.Size.Width, s.Size.Height, 0, 0, s.Size.Width, s.Size.Height, &H4000, &H2600)
                Glx.glReadBuffer(rb) : Glx.glDrawBuffer(db)
                If scissor Then Glx.glEnable(&HC11)
            End SyncLock
            Return True
        End Function

        Friend Shared ReadOnly Fonts As New Dictionary(Of IntPtr, Font)
        Private Shared lastFont As Integer

        ''' <summary>
        ''' A font of the nearest installed face (fontconfig). height &gt; 0 is the cell height in pixels, &lt; 0 the
        ''' character (em) height; weight 600 and over is bold. The other arguments are ignored.
        ''' </summary>
        Public Shared Function CreateFont(ByVal height As Integer, ByVal width As Integer, ByVal escapement As Integer, ByVal orientation As Integer, ByVal weight As Integer, ByVal italic As Boolean, ByVal underline As Boolean, ByVal strikeOut As Boolean, ByVal charSet As Integer, ByVal outputPrecision As Integer, ByVal clipPrecision As Integer, ByVal quality As Integer, ByVal pitchAndFamily As Integer, ByVal typeFace As String) As IntPtr
            Dim fam As FontFamily
            Try
                fam = New FontFamily(typeFace)
            Catch ex As ArgumentException
                fam = FontFamily.GenericSansSerif
            End Try
            Dim st = If(weight >= 600, FontStyle.Bold, FontStyle.Regular) Or If(italic, FontStyle.Italic, FontStyle.Regular)
            If Not fam.IsStyleAvailable(st) Then st = FontStyle.Regular
            Dim em As Single = If(height < 0, -height, If(height = 0, 12, height * fam.GetEmHeight(st) / (fam.GetCellAscent(st) + fam.GetCellDescent(st))))
            SyncLock Fonts
                lastFont += 1
                Fonts(New IntPtr(lastFont)) = New Font(fam, em, st, GraphicsUnit.Pixel)
                Return New IntPtr(lastFont)
            End SyncLock
        End Function

        ''' <summary>Selects a font made by CreateFont into the DC; returns the one selected before.</summary>
        Public Shared Function SelectObject(ByVal deviceContext As IntPtr, ByVal objectHandle As IntPtr) As IntPtr
            Dim s As Glx.Surface = Nothing
            If Not Glx.Surfaces.TryGetValue(deviceContext, s) Then Return IntPtr.Zero
            SelectObject = s.Font
            s.Font = objectHandle
        End Function

        Public Shared Function DeleteObject(ByVal objectHandle As IntPtr) As Boolean
            SyncLock Fonts
                Dim f As Font = Nothing
                If Not Fonts.TryGetValue(objectHandle, f) Then Return False
                f.Dispose()
                Return Fonts.Remove(objectHandle)
            End SyncLock
        End Function

    End Class

End Namespace
