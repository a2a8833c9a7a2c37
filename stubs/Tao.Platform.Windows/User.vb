' Stand-in for Tao.Platform.Windows.User (user32): GetDC and ReleaseDC, over X11. The "device context" of a window is the
' window itself: the X client window Mono puts behind Control.Handle.
Imports System.Runtime.InteropServices

Namespace Tao.Platform.Windows

    Public NotInheritable Class User

        Private Sub New()
        End Sub

        ''' <summary>Returns windowHandle itself when it is a live X window, else IntPtr.Zero.</summary>
        Public Shared Function GetDC(ByVal windowHandle As IntPtr) As IntPtr
            If windowHandle = IntPtr.Zero OrElse Glx.Display = IntPtr.Zero Then Return IntPtr.Zero
            Dim attrs = Marshal.AllocHGlobal(256)
            Try
                SyncLock Glx.Lock
                    Glx.XSync(Glx.Display, 0)
                    If Glx.XGetWindowAttributes(Glx.Display, windowHandle, attrs) = 0 Then Return IntPtr.Zero
                    If Not Glx.Surfaces.ContainsKey(windowHandle) Then
                        Glx.Surfaces(windowHandle) = New Glx.Surface With {.VisualId = CInt(Glx.XVisualIDFromVisual(Marshal.ReadIntPtr(attrs, 24)))}
                    End If
                End SyncLock
            Finally
                Marshal.FreeHGlobal(attrs)
            End Try
            Return windowHandle
        End Function

        ''' <summary>Forgets the window's surface, so a later GetDC starts afresh. Returns 1 when it was known.</summary>
        Public Shared Function ReleaseDC(ByVal windowHandle As IntPtr, ByVal deviceContext As IntPtr) As Integer
            SyncLock Glx.Lock
                Return If(Glx.Surfaces.Remove(deviceContext), 1, 0)
            End SyncLock
        End Function

    End Class

End Namespace
