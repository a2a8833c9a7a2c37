' Stand-in for Tao.Platform.Windows.Wgl (opengl32's wgl* entry points): the context and font members CtlGL calls,
' over GLX. wglUseFontBitmapsA draws System.Drawing glyphs into glBitmap lists; wglUseFontOutlinesA, which GLX
' lacks, builds each glyph from its System.Drawing outline, tessellated by GLU and extruded along -z.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Namespace Tao.Platform.Windows

    Public NotInheritable Class Wgl

        Private Sub New()
        End Sub

        Public Shared Function wglCreateContext(ByVal deviceContext As IntPtr) As IntPtr
            Dim s As Glx.Surface = Nothing
            If Not Glx.Surfaces.TryGetValue(deviceContext, s) OrElse s.Visual = IntPtr.Zero Then Return IntPtr.Zero
            SyncLock Glx.Lock
                Return Glx.glXCreateContext(Glx.Display, s.Visual, IntPtr.Zero, 1)
            End SyncLock
        End Function

        ''' <summary>(Zero, Zero) releases the current context. A resize of the window takes effect here.</summary>
        Public Shared Function wglMakeCurrent(ByVal deviceContext As IntPtr, ByVal renderingContext As IntPtr) As Boolean
            Return Glx.MakeCurrent(deviceContext, renderingContext)
        End Function

        Public Shared Function wglDeleteContext(ByVal renderingContext As IntPtr) As Boolean
            If renderingContext = IntPtr.Zero Then Return False
            SyncLock Glx.Lock
                If Glx.glXGetCurrentContext() = renderingContext Then Glx.glXMakeCurrent(Glx.Display, IntPtr.Zero, IntPtr.Zero)
                Glx.glXDestroyContext(Glx.Display, renderingContext)
            End SyncLock
            Return True
        End Function

        Private Shared Function SelectedFont(ByVal deviceContext As IntPtr) As Font
            Dim s As Glx.Surface = Nothing, f As Font = Nothing
            If Glx.Surfaces.TryGetValue(deviceContext, s) AndAlso Gdi.Fonts.TryGetValue(s.Font, f) Then Return f
            Return New Font(FontFamily.GenericSansSerif, 12, GraphicsUnit.Pixel)
        End Function

        Private Shared Function Typographic() As StringFormat
            Dim sf = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
            sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces Or StringFormatFlags.NoWrap
            Return sf
        End Function

        ''' <summary>
        ''' Lists listBase .. listBase+count-1 draw the glyphs of codes first .. first+count-1 (Latin-1) of the selected
        ''' font with glBitmap, origin on the baseline, and move the raster position by the advance.
        ''' </summary>
        Public Shared Function wglUseFontBitmapsA(ByVal deviceContext As IntPtr, ByVal first As Integer, ByVal count As Integer, ByVal listBase As Integer) As Boolean
            Dim f = SelectedFont(deviceContext), st = f.Style
            Dim asc = f.Size * f.FontFamily.GetCellAscent(st) / f.FontFamily.GetEmHeight(st)
            Dim desc = f.Size * f.FontFamily.GetCellDescent(st) / f.FontFamily.GetEmHeight(st)
            Dim h = Math.Max(1, CInt(Math.Ceiling(asc + desc))), bw = CInt(Math.Ceiling(f.Size * 2)) + 4
            Dim align As Integer
            Glx.glGetIntegerv(&HCF5, align)               ' GL_UNPACK_ALIGNMENT
            Glx.glPixelStorei(&HCF5, 1)
            Using sf = Typographic(), bmp As New Bitmap(bw, h, PixelFormat.Format32bppArgb), g = Graphics.FromImage(bmp)
                g.TextRenderingHint = Text.TextRenderingHint.AntiAliasGridFit
                Dim px(bw * h - 1) As Integer
                For i = 0 To count - 1
                    Dim ch = ChrW(first + i).ToString()
                    Dim adv = If(Char.IsControl(ch, 0), 0, g.MeasureString(ch, f, PointF.Empty, sf).Width)
                    Dim w = Math.Max(1, Math.Min(bw, CInt(Math.Ceiling(adv)) + 2))
                    g.Clear(Color.Black)
                    If Not Char.IsControl(ch, 0) Then g.DrawString(ch, f, Brushes.White, 0, 0, sf)
                    Dim bd = bmp.LockBits(New Rectangle(0, 0, bw, h), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
                    Marshal.Copy(bd.Scan0, px, 0, px.Length)
                    bmp.UnlockBits(bd)
                    Dim rowBytes = (w + 7) \ 8, bits(rowBytes * h - 1) As Byte
                    For y = 0 To h - 1                    ' GL rows run bottom-up
                        For x = 0 To w - 1
                            If (px((h - 1 - y) * bw + x) And &HFF) > 127 Then bits(y * rowBytes + x \ 8) = bits(y * rowBytes + x \ 8) Or CByte(&H80 >> (x Mod 8))
                        Next
                    Next
                    Glx.glNewList(listBase + i, &H1300)   ' GL_COMPILE
                    Glx.glBitmap(w, h, 0, desc, adv, 0, bits)
                    Glx.glEndList()
                Next
            End Using
            Glx.glPixelStorei(&HCF5, align)
            Return True
        End Function

        <UnmanagedFunctionPointer(CallingConvention.Cdecl)> Private Delegate Sub TessCombine(ByVal coords As IntPtr, ByVal vertexData As IntPtr, ByVal weight As IntPtr, ByVal outData As IntPtr)
        Private Shared ReadOnly combined As New List(Of IntPtr)
        Private Shared ReadOnly combine As TessCombine = Sub(coords, vertexData, weight, outData)
                                                              Dim p = Marshal.AllocHGlobal(24), v(2) As Double
                                                              Marshal.Copy(coords, v, 0, 3)
                                                              Marshal.Copy(v, 0, p, 3)
                                                              combined.Add(p)
                                                              Marshal.WriteIntPtr(outData, p)
                                                          End Sub

        ''' <summary>
        ''' Lists listBase .. listBase+count-1 draw the glyphs of codes first .. first+count-1 in em units (em = 1,
        ''' baseline at y = 0): the face at z = 0 and at z = -extrusion, joined by the sides; each list ends by moving
        ''' along x by the advance. glyphMetrics, which CtlGL never reads, is left as it is, and format is ignored
        ''' (polygons always).
        ''' </summary>
        Public Shared Function wglUseFontOutlinesA(ByVal deviceContext As IntPtr, ByVal first As Integer, ByVal count As Integer, ByVal listBase As Integer, ByVal deviation As Single, ByVal extrusion As Single, ByVal format As Integer, ByVal glyphMetrics As Gdi.GLYPHMETRICSFLOAT()) As Boolean
            Const EM As Single = 100                        ' outlines are taken at 100 units per em, then scaled to 1
            Dim f = SelectedFont(deviceContext), st = f.Style
            Dim asc = EM * f.FontFamily.GetCellAscent(st) / f.FontFamily.GetEmHeight(st)
            Dim t = gluNewTess()
            If t = IntPtr.Zero Then Return False
            gluTessCallback(t, 100100, Glx.glXGetProcAddressARB("glBegin"))       ' GLU_TESS_BEGIN
            gluTessCallback(t, 100101, Glx.glXGetProcAddressARB("glVertex3dv"))   ' GLU_TESS_VERTEX
            gluTessCallback(t, 100102, Glx.glXGetProcAddressARB("glEnd"))         ' GLU_TESS_END
            gluTessCallback(t, 100105, Marshal.GetFunctionPointerForDelegate(combine)) ' GLU_TESS_COMBINE
            gluTessProperty(t, 100140, 100130)                                      ' winding rule: odd
            gluTessNormal(t, 0, 0, 1)
            Using sf = Typographic(), bmp As New Bitmap(1, 1), g = Graphics.FromImage(bmp), fe As New Font(f.FontFamily, EM, st, GraphicsUnit.Pixel)
                For i = 0 To count - 1
                    Dim ch = ChrW(first + i).ToString(), contours As New List(Of PointF())
                    Dim adv = If(Char.IsControl(ch, 0), 0, g.MeasureString(ch, fe, PointF.Empty, sf).Width / EM)
                    If Not Char.IsControl(ch, 0) Then
                        Using gp As New GraphicsPath
                            gp.AddString(ch, f.FontFamily, CInt(st), EM, PointF.Empty, sf)
                            If gp.PointCount > 0 Then
                                gp.Flatten(New Matrix(), Math.Max(deviation * EM, 0.5F))
                                Dim pts = gp.PathPoints, types = gp.PathTypes, k0 = 0
                                For k = 1 To pts.Length
                                    If k = pts.Length OrElse (types(k) And 7) = 0 Then
                                        Dim c(k - k0 - 1) As PointF
                                        For j = 0 To c.Length - 1 : c(j) = New PointF(pts(k0 + j).X / EM, (asc - pts(k0 + j).Y) / EM) : Next
                                        If c.Length > 2 Then contours.Add(c)
                                        k0 = k
                                    End If
                                Next
                            End If
                        End Using
                    End If
                    Glx.glNewList(listBase + i, &H1300)   ' GL_COMPILE
                    Dim n = contours.Sum(Function(c) c.Length), buf = Marshal.AllocHGlobal(Math.Max(1, n) * 24)
                    For Each z In {0, -extrusion}
                        Glx.glNormal3d(0, 0, If(z = 0, 1, -1))
                        gluTessBeginPolygon(t, IntPtr.Zero)
                        Dim p = buf
                        For Each c In contours
                            gluTessBeginContour(t)
                            For Each q In c
                                Marshal.Copy(New Double() {q.X, q.Y, z}, 0, p, 3)
                                gluTessVertex(t, p, p)
                                p += 24
                            Next
                            gluTessEndContour(t)
                        Next
                        gluTessEndPolygon(t)
                    Next
                    Marshal.FreeHGlobal(buf)
                    For Each p In combined : Marshal.FreeHGlobal(p) : Next
                    combined.Clear()
                    For Each c In contours
                        Glx.glBegin(8)                    ' GL_QUAD_STRIP
                        For j = 0 To c.Length
                            Dim q = c(j Mod c.Length)
                            Glx.glVertex3d(q.X, q.Y, 0) : Glx.glVertex3d(q.X, q.Y, -extrusion)
                        Next
                        Glx.glEnd()
                    Next
                    Glx.glTranslatef(adv, 0, 0)
                    Glx.glEndList()
                Next
            End Using
            gluDeleteTess(t)
            Return True
        End Function

        <DllImport(Glx.LibGLU)> Private Shared Function gluNewTess() As IntPtr
        End Function
        <DllImport(Glx.LibGLU)> Private Shared Sub gluDeleteTess(ByVal t As IntPtr)
        End Sub
        <DllImport(Glx.LibGLU)> Private Shared Sub gluTessCallback(ByVal t As IntPtr, ByVal which As Integer, ByVal fn As IntPtr)
        End Sub
        <DllImport(Glx.LibGLU)> Private Shared Sub gluTessProperty(ByVal t As IntPtr, ByVal which As Integer, ByVal value As Double)
        End Sub
        <DllImport(Glx.LibGLU)> Private Shared Sub gluTessNormal(ByVal t As IntPtr, ByVal x As Double, ByVal y As Double, ByVal z As Double)
        End Sub
        <DllImport(Glx.LibGLU)> Private Shared Sub gluTessBeginPolygon(ByVal t As IntPtr, ByVal data As IntPtr)
        End Sub
        <DllImport(Glx.LibGLU)> Private Shared Sub gluTessBeginContour(ByVal t As IntPtr)
        End Sub
        <DllImport(Glx.LibGLU)> Private Shared Sub gluTessVertex(ByVal t As IntPtr, ByVal location As IntPtr, ByVal data As IntPtr)
        End Sub
        <DllImport(Glx.LibGLU)> Private Shared Sub gluTessEndContour(ByVal t As IntPtr)
        End Sub
        <DllImport(Glx.LibGLU)> Private Shared Sub gluTessEndPolygon(ByVal t As IntPtr)
        End Sub

    End Class

End Namespace
