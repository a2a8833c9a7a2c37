' Stand-in for Tao.Platform.Windows (user32/gdi32/WGL), part 1: the X11 and GLX plumbing the User, Gdi and
' Wgl stand-ins share. Mono's own X connection is used, so the window behind Control.Handle already exists on
' the server and resizes reach it in order; every call runs under Mono's XlibLock.
Imports System.Reflection
Imports System.Runtime.InteropServices

Namespace Tao.Platform.Windows

    Friend NotInheritable Class Glx

        Private Sub New()
        End Sub

        Friend Class Surface                    ' one per window ("HDC" = the X window itself)
            Public Visual As IntPtr               ' XVisualInfo* of the window's own visual
            Public VisualId As Integer
            Public Size As Size                   ' client size when last made current
            Public Font As IntPtr                 ' font "selected into" the DC
        End Class

        Friend Shared ReadOnly Surfaces As New Dictionary(Of IntPtr, Surface)
        Private Shared dpy As IntPtr
        Private Shared xlock As Object
        Private Shared dummy As IntPtr

        ''' <summary>Mono's own display connection (Zero when Mono's X11 layer is not running).</summary>
        Friend Shared ReadOnly Property Display As IntPtr
            Get
                If dpy = IntPtr.Zero Then
                    Dim t = Type.GetType("System.Windows.Forms.XplatUIX11, System.Windows.Forms, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089")
                    Dim f = If(t Is Nothing, Nothing, t.GetField("DisplayHandle", BindingFlags.Static Or BindingFlags.NonPublic))
                    If f IsNot Nothing Then dpy = CType(f.GetValue(Nothing), IntPtr)
                    Dim l = If(t Is Nothing, Nothing, t.GetField("XlibLock", BindingFlags.Static Or BindingFlags.NonPublic))
                    If l IsNot Nothing Then xlock = l.GetValue(Nothing)
                    If xlock Is Nothing Then xlock = New Object
                End If
                Return dpy
            End Get
        End Property

        Friend Shared ReadOnly Property Lock As Object
            Get
                Dim d = Display                     ' sets xlock
                Return xlock
            End Get
        End Property

        ''' <summary>
        ''' Makes ctx current on w. drisw reads a window's size only after a swap or a change of drawable, so after
        ''' a resize the context is first bound to a 1x1 unmapped window; the next frame then has the new size.
        ''' </summary>
        Friend Shared Function MakeCurrent(ByVal w As IntPtr, ByVal ctx As IntPtr) As Boolean
            SyncLock Lock
                If w = IntPtr.Zero OrElse ctx = IntPtr.Zero Then Return glXMakeCurrent(dpy, IntPtr.Zero, IntPtr.Zero) <> 0
                Dim s As Surface = Nothing
                Surfaces.TryGetValue(w, s)
                Dim c = Control.FromHandle(w)
                If s IsNot Nothing AndAlso c IsNot Nothing AndAlso c.ClientSize <> s.Size Then
                    If Not s.Size.IsEmpty Then
                        If dummy = IntPtr.Zero Then dummy = XCreateSimpleWindow(dpy, XDefaultRootWindow(dpy), 0, 0, 1, 1, 0, IntPtr.Zero, IntPtr.Zero)
                        glXMakeCurrent(dpy, dummy, ctx)
                    End If
                    s.Size = c.ClientSize
                ElseIf glXGetCurrentContext() = ctx AndAlso glXGetCurrentDrawable() = w Then
                    Return True
                End If
                Return glXMakeCurrent(dpy, w, ctx) <> 0
            End SyncLock
        End Function

        Friend Const LibX As String = "libX11.so.6"
        Friend Const LibGL As String = "libGL.so.1"
        Friend Const LibGLU As String = "libGLU.so.1"

        <DllImport(LibX)> Friend Shared Function XSync(ByVal d As IntPtr, ByVal discard As Integer) As Integer
        End Function
        <DllImport(LibX)> Friend Shared Function XDefaultRootWindow(ByVal d As IntPtr) As IntPtr
        End Function
        ''' <summary>attrs: an XWindowAttributes (136 bytes on x86-64; the Visual* is at offset 24).</summary>
        <DllImport(LibX)> Friend Shared Function XGetWindowAttributes(ByVal d As IntPtr, ByVal w As IntPtr, ByVal attrs As IntPtr) As Integer
        End Function
        <DllImport(LibX)> Friend Shared Function XVisualIDFromVisual(ByVal v As IntPtr) As IntPtr
        End Function
        ''' <summary>template: an XVisualInfo (64 bytes; visualid at offset 8); mask 1 = VisualIDMask.</summary>
        <DllImport(LibX)> Friend Shared Function XGetVisualInfo(ByVal d As IntPtr, ByVal mask As IntPtr, ByVal template As IntPtr, ByRef n As Integer) As IntPtr
        End Function
        <DllImport(LibX)> Friend Shared Function XCreateSimpleWindow(ByVal d As IntPtr, ByVal parent As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer, ByVal border As Integer, ByVal borderPixel As IntPtr, ByVal background As IntPtr) As IntPtr
        End Function

        <DllImport(LibGL)> Friend Shared Function glXGetConfig(ByVal d As IntPtr, ByVal vi As IntPtr, ByVal attrib As Integer, ByRef value As Integer) As Integer
        End Function
        <DllImport(LibGL)> Friend Shared Function glXCreateContext(ByVal d As IntPtr, ByVal vi As IntPtr, ByVal share As IntPtr, ByVal direct As Integer) As IntPtr
        End Function
        <DllImport(LibGL)> Friend Shared Function glXMakeCurrent(ByVal d As IntPtr, ByVal drawable As IntPtr, ByVal ctx As IntPtr) As Integer
        End Function
        <DllImport(LibGL)> Friend Shared Sub glXDestroyContext(ByVal d As IntPtr, ByVal ctx As IntPtr)
        End Sub
        <DllImport(LibGL)> Friend Shared Sub glXSwapBuffers(ByVal d As IntPtr, ByVal drawable As IntPtr)
        End Sub
        <DllImport(LibGL)> Friend Shared Function glXGetCurrentContext() As IntPtr
        End Function
        <DllImport(LibGL)> Friend Shared Function glXGetCurrentDrawable() As IntPtr
        End Function
        <DllImport(LibGL)> Friend Shared Function glXGetProcAddressARB(ByVal name As String) As IntPtr
        End Function

        <DllImport(LibGL)> Friend Shared Sub glNewList(ByVal list As Integer, ByVal mode As Integer)
        End Sub
        <DllImport(LibGL)> Friend Shared Sub glEndList()
        End Sub
        <DllImport(LibGL)> Friend Shared Sub glBitmap(ByVal w As Integer, ByVal h As Integer, ByVal xorig As Single, ByVal yorig As Single, ByVal xmove As Single, ByVal ymove As Single, ByVal bits As Byte())
        End Sub
        <DllImport(LibGL)> Friend Shared Sub glTranslatef(ByVal x As Single, ByVal y As Single, ByVal z As Single)
        End Sub
        <DllImport(LibGL)> Friend Shared Sub glPixelStorei(ByVal pname As Integer, ByVal param As Integer)
        End Sub
        <DllImport(LibGL)> Friend Shared Sub glGetIntegerv(ByVal pname As Integer, ByRef param As Integer)
        End Sub
        <DllImport(LibGL)> Friend Shared Function glIsEnabled(ByVal cap As Integer) As Byte
        End Function
        <DllImport(LibGL)> Friend Shared Sub glEnable(ByVal cap As Integer)
        End Sub
        <DllImport(LibGL)> Friend Shared Sub glDisable(ByVal cap As Integer)
        End Sub
        <DllImport(LibGL)> Friend Shared Sub glReadBuffer(ByVal mode As Integer)
        End Sub
        <DllImport(LibGL)> Friend Shared Sub glDrawBuffer(ByVal mode As Integer)
        End Sub
        <DllImport(LibGL)> Friend Shared Sub glBlitFramebuffer(ByVal x0 As Integer, ByVal y0 As Integer, ByVal x1 As Integer, ByVal y1 As Integer, ByVal dx0 As Integer, ByVal dy0 As Integer, ByVal dx1 As Integer, ByVal dy1 As Integer, ByVal mask As Integer, ByVal filter As Integer)
        End Sub
        <DllImport(LibGL)> Friend Shared Sub glBegin(ByVal mode As Integer)
        End Sub
        <DllImport(LibGL)> Friend Shared Sub glEnd()
        End Sub
        <DllImport(LibGL)> Friend Shared Sub glVertex3d(ByVal x As Double, ByVal y As Double, ByVal z As Double)
        End Sub
        <DllImport(LibGL)> Friend Shared Sub glNormal3d(ByVal x As Double, ByVal y As Double, ByVal z As Double)
        End Sub

    End Class

End Namespace
