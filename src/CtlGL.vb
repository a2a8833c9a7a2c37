' Hosts an OpenGL rendering context inside a Windows Forms user control through the Tao bindings,
' and offers drawing, text, texture, tessellation and picking helpers around it. Initialize picks
' a pixel format and creates the context and font lists; callers then record geometry into
' numbered display lists between NewList and EndList, while the Lista array keeps each list's
' angles, translation, visibility and textures. Display replays every enabled list under a shared
' camera and global angles, swaps buffers, and can redraw a scale bar and compass into two child
' panels. Nearly every coordinate a caller passes is in model units spanning ±m_Scala, and Riscala
' maps it to GL units spanning ±Range before it reaches OpenGL. Display, chiudi_GL and the paint
' and resize handlers act only on the thread that raised Load, and chiudi_GL releases fonts and
' lists, then the context, then the device context.
Imports Tao.OpenGl
Imports Tao.Platform.Windows
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging

<CLSCompliant(True)> Partial Public Class CtlGL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Thread that raised Load. Display, chiudi_GL, wglMakeCurrent, OnPaint and OnResize do nothing
    ''' on any other thread, and while this is Nothing (before Load, or in design mode) they do
    ''' nothing at all.
    ''' </summary>
    Private _threadParent As Threading.Thread

    ''' <summary>
    ''' Degrees per radian; Ruota_Tile divides angles given in degrees by it to get radians, so 90
    ''' becomes about 1.5708.
    ''' </summary>
    Private Const RAD As Double = 57.29577951308232

#Region " Funzioni, Sub e strutture per i disegni OpenGL "

    'Caratteristiche OpenGL
    Public m_hDC As IntPtr
    ''' <summary>
    ''' Rendering context created on the device context held in m_hDC just above; Initialize sets
    ''' both and chiudi_GL sets both back to zero.
    ''' </summary>
    Public m_hGLRC As IntPtr
    ''' <summary>
    ''' Half-width of model space. Riscala maps model values in -m_Scala..m_Scala onto -Range..Range
    ''' GL units, which with symmetric ranges is plain multiplication by Range / m_Scala: with
    ''' m_Scala 100, a model 40 becomes GL 2.
    ''' </summary>
    Public m_Scala As Single
    Private m_Transparency As Boolean
    ''' <summary>
    ''' Vertical field of view in degrees given to gluPerspective; CtlGL_Load sets it to 12.5 and
    ''' the FieldOfView property shows it on a 0..100 scale.
    ''' </summary>
    Private m_fieldOfView As Double
    ''' <summary>
    ''' Clip distances and aspect ratio for gluPerspective; Set_Plane_Settings sets 2 and 25000, and
    ''' Cambio_Dimensioni replaces the aspect with width / height.
    ''' </summary>
    Private m_NearPlane As Double
    Private m_FarPlane As Double
    Private m_AspectRatio As Double
    ''' <summary>
    ''' Multiplies the camera distance in Display and divides the field-of-view range in
    ''' FieldOfView; Initialize sets it to 1.
    ''' </summary>
    Private Prospettiva As Double
    ''' <summary>
    ''' Point the camera looks at, kept in GL units; CenterOfView and the centerX/Y/Z properties
    ''' convert into it from two different input scales.
    ''' </summary>
    Private m_centerX As Double
    Private m_centerY As Double
    Private m_centerZ As Double

    ''' <summary>
    ''' Set only after Initialize has fully succeeded, and cleared first by chiudi_GL; Display,
    ''' wglMakeCurrent and the paint and resize overrides skip GL calls while it is False.
    ''' </summary>
    Private Inizialized As Boolean

    ''' <summary>
    ''' The GL list name for Lista entry n is WORLD_LIST + n, so entries 0 to MAX_LIST use names
    ''' 10000 to 40000.
    ''' </summary>
    Const WORLD_LIST As Integer = 10000 'Palazzi
    ''' <summary>
    ''' First of the 256 list names that hold the 3D outline font built in Initialize; DrawText uses
    ''' it as the list base.
    ''' </summary>
    Private ARIAL36 As Integer
    ''' <summary>
    ''' Bitmap-font list bases for sizes 1 to 12, with element J built 2 × J pixels high; Initialize
    ''' does not fill element 0.
    ''' </summary>
    Private Font2D(12) As Integer

    ''' <summary>
    ''' One entry per list slot, 0 to MAX_LIST inclusive. ListaStruct is a value type, so changes
    ''' must go through Lista(index) itself, as the With blocks do; a copy held in a local would
    ''' never reach Display.
    ''' </summary>
    Private Lista(MAX_LIST) As ListaStruct

    ''' <summary>
    ''' Texture-mapping bounds in GL units, set by Texture_Bound. While Bound_condition is True, the
    ''' tessellator vertex callback derives texture coordinates from them.
    ''' </summary>
    Private MinX As Double
    Private MinY As Double
    Private MaxX As Double
    Private MaxY As Double
    Private Bound_condition As Boolean
    ''' <summary>
    ''' Readable name of the last error the tessellator error callback reported.
    ''' </summary>
    Private TessErr As String
    ''' <summary>
    ''' Handles that pin every coordinate array handed to GLU during one polygon, so those addresses
    ''' stay fixed until gluTessEndPolygon frees them all.
    ''' </summary>
    Private TessPins As New Generic.List(Of GCHandle)

    ''' <summary>
    ''' One texture attached to a list: its size and pixel layout after FixPictureRGBA, its GL
    ''' texture name, its environment mode, and Esito, which holds an error text (empty when the
    ''' upload happened). Being a class, the entries in ListaStruct.Tess are shared references that
    ''' a For Each can change.
    ''' </summary>
    Private Class Texture_Type
        Public Enabled As Boolean
        Public w, H As Integer
        Public EnvParam As GLTexEnvParam
        Public Components As Integer, fm As Integer
        Public Esito As String
        Public Imgdata() As Byte
        Public gaTextures As Integer
    End Class
    ''' <summary>
    ''' Per-list state read by Display. Enabled becomes True at EndList; Visible gates only the
    ''' glCallList; Theta and Phi are added to the global angles; the Trasl fields, already in GL
    ''' units, apply when ToTrasl is set.
    ''' </summary>
    Private Structure ListaStruct
        Public Enabled As Boolean
        Public Visible As Boolean
        Public Theta As Single
        Public Phi As Single
        Public Color As Long
        Public enable_ColorMask As Boolean
        Public Tess_Enable As Boolean
        Public Tess As Generic.List(Of Texture_Type)
        Public ToTrasl As Boolean
        Public TraslX, TraslY, TraslZ As Double
    End Structure

    ''' <summary>
    ''' Highest slot index, so Lista has MAX_LIST + 1 entries; each method that takes nrlist checks
    ''' it against 0..MAX_LIST.
    ''' </summary>
    Public Const MAX_LIST As Integer = 30000
    ''' <summary>
    ''' Half-width of the GL space that model coordinates are mapped into, so the model cube
    ''' ±m_Scala becomes ±5.
    ''' </summary>
    Public Const Range As Double = 5
    ''' <summary>
    ''' Fifty, ten times Range: the camera's distance along X before Prospettiva, and the top of the
    ''' field-of-view range used by FieldOfView.
    ''' </summary>
    Private Const MAX_RANGE As Double = Range * 10

    ''' <summary>
    ''' Keeps the projection and viewport in step with the control's size; the context must already
    ''' be current. With CDbl division, a zero height gives Infinity rather than an exception.
    ''' </summary>
    Private Sub Cambio_Dimensioni()
        'viene Chiamata ad ogni ridimensionamento Conrollo GL
        m_AspectRatio = CDbl(Me.Width) / CDbl(Me.Height)

        Gl.glViewport(0, 0, Me.Width, Me.Height)
        SetViewPort()

    End Sub

    ''' <summary>
    ''' Sets up GL on the control's window in a fixed order: device context, pixel format, rendering
    ''' context, make current, default state, fonts, viewport. Each failure shows a message,
    ''' releases the device context and returns False; in design mode it returns False at once.
    ''' Scala becomes m_Scala, the model half-width that every coordinate conversion uses.
    ''' </summary>
    Public Function Initialize(ByVal Scala As Single, ByVal ColorBits As Integer, ByVal DepthBits As Integer, ByVal AntiAliasing As Boolean) As Boolean
        'imposta le caratteristiche del Picture Format

        If Me.DesignMode Then Exit Function

        Dim pfd As Gdi.PIXELFORMATDESCRIPTOR
        pfd = New Gdi.PIXELFORMATDESCRIPTOR
        ' Starts the descriptor from default fields, so only the members set below matter.
        FillMemory(pfd, Marshal.SizeOf(pfd), 0) 'azzera struttura

        m_Scala = Scala

        'Controlli di setup OpenGL
        m_hDC = User.GetDC(Me.Handle)

        Dim Pixelformat As Int32

        If (m_hDC).Equals(IntPtr.Zero) Then
            MessageBox.Show("Can't Create A GL Device Context.", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Prospettiva = 1

        pfd.nSize = Marshal.SizeOf(pfd)
        ' The version number of this data structure. This should be set to 1.
        pfd.nVersion = 1
        pfd.dwFlags = Gdi.PFD_DRAW_TO_WINDOW Or Gdi.PFD_SUPPORT_OPENGL Or Gdi.PFD_DOUBLEBUFFER Or Gdi.PFD_GENERIC_ACCELERATED
        pfd.iPixelType = 0 'Gdi.PFD_TYPE_RGBA
        pfd.cAlphaBits = 8

        ' Both depths are clamped to 16..32 before the Byte conversion, so 8 becomes 16, 24 stays
        ' 24, and 48 becomes 32.
        ColorBits = Math.Max(ColorBits, 16)
        ColorBits = Math.Min(ColorBits, 32)
        DepthBits = Math.Max(DepthBits, 16)
        DepthBits = Math.Min(DepthBits, 32)

        pfd.cColorBits = CByte(ColorBits)
        pfd.cDepthBits = CByte(DepthBits)
        pfd.iLayerType = 0 'Gdi.PFD_MAIN_PLANE
        pfd.dwVisibleMask = 0

        ' ChoosePixelFormat returns the closest format the driver offers, which may differ from
        ' the request; 0 means none was found.
        Pixelformat = Gdi.ChoosePixelFormat(m_hDC, pfd)

        If (Pixelformat = 0) Then
            MessageBox.Show("Can't Find A Suitable PixelFormat.", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            User.ReleaseDC(Me.Handle, m_hDC)
            Return False
        End If

        If (Gdi.SetPixelFormat(m_hDC, Pixelformat, pfd) = False) Then
            MessageBox.Show("Can't Set The PixelFormat.", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            User.ReleaseDC(Me.Handle, m_hDC)
            Return False
        End If

        m_hGLRC = Wgl.wglCreateContext(m_hDC)

        If (m_hGLRC).Equals(IntPtr.Zero) Then
            MessageBox.Show("Can't Create A GL Rendering Context.", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            User.ReleaseDC(Me.Handle, m_hDC)
            Return False
        End If

        If (Wgl.wglMakeCurrent(m_hDC, m_hGLRC)) = False Then
            MessageBox.Show("Can't Activate The GL Rendering Context.", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            User.ReleaseDC(Me.Handle, m_hDC)
            Return False
        End If

        ' The default GL state, the fonts and the viewport all need the context to be current,
        ' which the step above has just made true.
        Set_Plane_Settings(AntiAliasing)

        Create3dFont(ARIAL36, "Arial", 36, 700, False)

        Dim J As Integer

        ' Twelve bitmap fonts, 2 to 24 pixels high, one per Font2D element from 1 upward.
        For J = 1 To UBound(Font2D)
            Create2dFont(Font2D(J), "Arial", 2 * J, 700, False)
        Next J

        ' Replaces the aspect ratio of 1 left by Set_Plane_Settings with the control's real width
        ' / height.
        Cambio_Dimensioni()

        Inizialized = True

        Return True

    End Function

    ''' <summary>
    ''' Scores every pixel format the device context offers, up to max_index, and returns the
    ''' 1-based index of the best one, or 0 when none can be described. The ByRef requests also
    ''' carry results: a nonzero p_bpp, p_depth, p_dbl or p_acc is overwritten with the chosen
    ''' format's value, while zero means no preference and stays zero.
    ''' </summary>
    Public Shared Function ChoosePixelFormatEx(ByVal hDC As IntPtr, ByRef p_bpp As Integer, ByRef p_depth As Integer, ByRef p_dbl As Integer, _
                                               ByRef p_acc As Integer, ByRef p_alpha As Integer, Optional ByVal max_index As Integer = 50000) As Integer
        Dim bpp, depth As Integer
        Dim bestAcc, bestBpp, bestDbl, bestDepth As Integer
        Dim maxIndex As Integer
        Dim maxQual As UInteger
        Dim num As Integer
        Dim pfd As Gdi.PIXELFORMATDESCRIPTOR
        Dim wAcc, wBpp, wDbl, wDepth As Integer

        pfd = New Gdi.PIXELFORMATDESCRIPTOR
        maxQual = 0
        maxIndex = 0

        ' A zero request becomes a working wish: any colour depth (-1), a 16-bit depth buffer, any
        ' buffering (-1), and acceleration (1).
        If p_bpp = 0 Then
            wBpp = -1
        Else
            wBpp = p_bpp
        End If

        If p_depth = 0 Then
            wDepth = 16
        Else
            wDepth = p_depth
        End If

        If p_dbl = 0 Then
            wDbl = -1
        Else
            wDbl = p_dbl
        End If

        If p_acc = 0 Then
            wAcc = 1
        Else
            wAcc = p_acc
        End If

        FillMemory(pfd, Marshal.SizeOf(pfd), 0)
        pfd.nSize = Marshal.SizeOf(pfd)
        pfd.nVersion = 1

        ' Describing format 1 also returns how many formats exist, and that count bounds the loop
        ' below.
        num = DescribePixelFormat(hDC, 1, CUInt(pfd.nSize), pfd)
        If num = 0 Then Return 0

        num = Math.Min(num, max_index)

        Dim isBitmap, dbuff As Boolean
        Dim I As Integer
        Dim icd, mcd, isOpenGL, pal As Boolean
        Dim qual As UInteger
        Dim soft, isWindow As Boolean

        For I = 1 To num
            FillMemory(pfd, Marshal.SizeOf(pfd), 0)
            pfd.nSize = Marshal.SizeOf(pfd)
            pfd.nVersion = 1
            DescribePixelFormat(hDC, CUInt(I), CUInt(Marshal.SizeOf(pfd)), pfd)

            bpp = pfd.cColorBits
            depth = pfd.cDepthBits
            pal = (pfd.iPixelType = 1)
            ' Two flag bits sort formats into mcd (bit 64 and generic-accelerated both set), soft
            ' (bit 64 only) and icd (neither).
            mcd = (pfd.dwFlags And 64) <> 0 And (pfd.dwFlags And Gdi.PFD_GENERIC_ACCELERATED) <> 0
            soft = (pfd.dwFlags And 64) <> 0 And (pfd.dwFlags And Gdi.PFD_GENERIC_ACCELERATED) = 0
            icd = (pfd.dwFlags And 64) = 0 And (pfd.dwFlags And Gdi.PFD_GENERIC_ACCELERATED) = 0
            isOpenGL = (pfd.dwFlags And Gdi.PFD_SUPPORT_OPENGL) <> 0
            isWindow = (pfd.dwFlags And Gdi.PFD_DRAW_TO_WINDOW) <> 0
            isBitmap = (pfd.dwFlags And 8) <> 0
            dbuff = (pfd.dwFlags And Gdi.PFD_DOUBLEBUFFER) <> 0

            ' And binds tighter than Or, so each test reads "wish is -1, or wish and format
            ' agree". Every weight exceeds all the lower ones put together, so the criteria are
            ' ranked strictly. With the default wishes, a 32-bit icd, double-buffered RGBA format
            ' with a 24-bit depth buffer scores 32768+16384+8192+4096+64+2+2048+32+16+128 = 63730;
            ' a 16-bit depth buffer would add 1024 + 4.
            qual = 0
            If isOpenGL And isWindow Then qual += 32768
            If wDepth = -1 Or wDepth > 0 And depth > 0 Then qual += 16384
            If wDbl = -1 Or wDbl = 0 And Not dbuff Or wDbl = 1 And dbuff Then qual += 8192
            If wAcc = -1 Or wAcc = 0 And soft Or wAcc = 1 And (mcd Or icd) Then qual += 4096
            If mcd Or icd Then
                qual += 64
                If icd Then qual += 2
            End If
            If wBpp = -1 Or wBpp = bpp Then qual += 2048
            If bpp >= 16 Then
                qual += 32
                If bpp = 16 Then qual += 8
            End If
            If wDepth = -1 Or wDepth = depth Then qual += 1024
            If depth >= 16 Then
                qual += 16
                If depth = 16 Then qual += 4
            End If
            If Not pal Then qual += 128
            If isBitmap Then qual += 1

            ' Strict > keeps the lowest index among formats with equal scores.
            If qual > maxQual Then
                maxQual = qual
                maxIndex = I
                bestBpp = bpp
                bestDepth = depth
                bestDbl = CInt(IIf(dbuff, 1, 0))
                bestAcc = CInt(IIf(soft, 0, 1))
            End If

            ' p_alpha ends as the largest alpha depth seen across all scanned formats, and never
            ' drops below the value passed in.
            p_alpha = Math.Max(p_alpha, CInt(pfd.cAlphaBits))
        Next I

        If maxIndex = 0 Then Return maxIndex

        ' Only requests that were nonzero are replaced with the chosen format's values.
        If p_bpp <> 0 Then p_bpp = bestBpp
        If p_depth <> 0 Then p_depth = bestDepth
        If p_dbl <> 0 Then p_dbl = bestDbl
        If p_acc <> 0 Then p_acc = bestAcc

        Return maxIndex
    End Function

    ''' <summary>
    ''' Sets the fixed GL state the control relies on; the context must be current. The clear colour
    ''' is taken from BackColor at this moment only.
    ''' </summary>
    Public Sub Set_Plane_Settings(ByVal AntiAliasing As Boolean)

        Gl.glClearColor(c_RED(BackColor), c_GREEN(BackColor), c_BLUE(BackColor), 1.0)

        Gl.glClearDepth(1.0)
        Gl.glEnable(Gl.GL_DEPTH_TEST)
        Gl.glDepthFunc(Gl.GL_LESS)

        ' Smoothing needs blending by source alpha; the Transparency property later replaces or
        ' disables this blend setup.
        If (AntiAliasing) Then
            Gl.glBlendFunc(Gl.GL_SRC_ALPHA, Gl.GL_ONE_MINUS_SRC_ALPHA)
            Gl.glEnable(Gl.GL_LINE_SMOOTH)
            Gl.glEnable(Gl.GL_POLYGON_SMOOTH)
            Gl.glEnable(Gl.GL_BLEND)
        End If

        Gl.glClear(Gl.GL_COLOR_BUFFER_BIT Or Gl.GL_DEPTH_BUFFER_BIT)

        Gl.glEnable(Gl.GL_VERTEX_ARRAY)
        Gl.glEnable(Gl.GL_COLOR_ARRAY)
        Gl.glEnable(Gl.GL_TEXTURE_COORD_ARRAY)

        Gl.glDisable(Gl.GL_DITHER)
        Gl.glDisable(Gl.GL_NORMALIZE)
        Gl.glEnable(Gl.GL_COLOR_MATERIAL)

        ' The aspect of 1 is provisional; Initialize calls Cambio_Dimensioni afterwards with the
        ' real size.
        m_AspectRatio = 1.0
        m_NearPlane = 2.0
        m_FarPlane = 25000.0

        SetViewPort()

        Gl.glShadeModel(Gl.GL_FLAT)

        ' Fragments with alpha exactly 0 are discarded, so fully transparent texels leave both
        ' colour and depth untouched.
        Gl.glEnable(Gl.GL_ALPHA_TEST)
        Gl.glAlphaFunc(Gl.GL_GREATER, 0.0)

        Gl.glHint(Gl.GL_PERSPECTIVE_CORRECTION_HINT, Gl.GL_NICEST)

        Gl.glFinish()

    End Sub

    ''' <summary>
    ''' Maps a colour byte to 0..1 for GL; 128 gives about 0.502.
    ''' </summary>
    Private Function c_RED(ByVal mycolor As Color) As Single
        Return mycolor.R / 255.0F
    End Function
    Private Function c_GREEN(ByVal mycolor As Color) As Single
        Return mycolor.G / 255.0F
    End Function
    Private Function c_BLUE(ByVal mycolor As Color) As Single
        Return mycolor.B / 255.0F
    End Function

    ''' <summary>
    ''' Applies one texture's environment mode and binds it; disabled entries, whose upload failed,
    ''' are skipped.
    ''' </summary>
    Private Sub Show_Tex(ByRef Tex As Texture_Type)
        With Tex
            If .Enabled Then
                Gl.glTexEnvi(Gl.GL_TEXTURE_ENV, Gl.GL_TEXTURE_ENV_MODE, .EnvParam)
                Gl.glBindTexture(Gl.GL_TEXTURE_2D, .gaTextures)
                Gl.glHint(Gl.GL_PERSPECTIVE_CORRECTION_HINT, Gl.GL_NICEST)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Linear map of T from Tmin..Tmax onto t1..t2 with no clamping, so values outside the range
    ''' extrapolate and a reversed target inverts. Riscala(2.5, 0, 10, 0, 100) = 25. A zero-width
    ''' source returns t1 instead of dividing by zero. With symmetric ranges -a..a to -b..b it
    ''' reduces to T × b / a.
    ''' </summary>
    Public Function Riscala(ByVal T As Double, ByVal Tmin As Double, ByVal Tmax As Double, ByVal t1 As Double, ByVal t2 As Double) As Double
        Dim x As Double
        x = Tmax - Tmin
        If x = 0 Then Return t1
        Return t1 + (t2 - t1) * (T - Tmin) / x
    End Function

    ''' <summary>
    ''' Reads the integer as 0xRRGGBB: the high byte goes to red and the low byte to blue, so
    ''' 0xFF8000 sets (1, 0.502, 0).
    ''' </summary>
    Public Sub Set_RGBColor(ByVal mycolor As Integer)
        Dim r, G, b As Double

        r = (mycolor And 255) / 255.0F
        G = ((mycolor And 65280) >> 8) / 255.0F
        b = ((mycolor And 16711680) >> 16) / 255.0F
        Gl.glColor3d(b, G, r)
    End Sub

    ''' <summary>
    ''' Splits a VB RGB() value, which keeps red in the low byte and blue in the high byte, into its
    ''' three channels.
    ''' </summary>
    Private Sub Scomponi_RGB(ByVal Colore As Integer, ByRef r As Integer, ByRef g As Integer, ByRef b As Integer)
        b = (Colore And 16711680) \ 65536
        g = (Colore And 65280) \ 256
        r = (Colore And 255)
    End Sub

    'Funzioni OpenGL Indispensabili al controllo
    Public Sub chiudi_GL()
        'Disabilita rendering OpenGL
        If _threadParent IsNot System.Threading.Thread.CurrentThread Then
            ' Other threads return at once; the context was made current on the thread that ran
            ' Load.
            Exit Sub
        End If

        If Not Inizialized Then Exit Sub

        ' The lists and textures about to be deleted belong to this context, so it is made current
        ' first.
        Wgl.wglMakeCurrent(m_hDC, m_hGLRC)

        ' Cleared before teardown so that Display, OnPaint and OnResize stop using the context
        ' while it is destroyed.
        Inizialized = False

        ' Each font occupies the 256 list names that glGenLists reserved in Create3dFont or
        ' Create2dFont.
        Gl.glDeleteLists(ARIAL36, 256)

        Dim J As Integer

        For J = 1 To UBound(Font2D)
            Gl.glDeleteLists(Font2D(J), 256)
        Next J

        ' Clears slots 0 to 29999 with their textures, and GL list names 10000 to 39999.
        DeleteLists(0, MAX_LIST)

        Gl.glFinish()

        If (m_hGLRC).Equals(IntPtr.Zero) = False Then
            ' The context is unbound before it is deleted; failures are only reported, and the
            ' handle is cleared regardless.
            If Wgl.wglMakeCurrent(IntPtr.Zero, IntPtr.Zero) = False Then
                MessageBox.Show("Release Of DC And RC Failed.", "SHUTDOWN ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            If Wgl.wglDeleteContext(m_hGLRC) = False Then
                MessageBox.Show("Release Rendering Context Failed.", "SHUTDOWN ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            m_hGLRC = IntPtr.Zero
        End If

        ' The device context is released last, once nothing uses it.
        User.ReleaseDC(Me.Handle, m_hDC)
        m_hDC = IntPtr.Zero

    End Sub

    ''' <summary>
    ''' Draws one frame: optionally clears, replays every enabled list with its own transform and
    ''' textures, then swaps buffers and redraws the scale overlay. With Refresh False it neither
    ''' clears nor swaps, so the lists are drawn over the back buffer's existing content and stay
    ''' unseen until a later swap.
    ''' </summary>
    Public Sub Display(Optional ByVal Refresh As Boolean = True)
        '---------------
        Static Active As Boolean
        '---------------
        Dim Z As Integer
        Dim xp As Texture_Type
        '---------------

        If Not Inizialized Then Exit Sub
        If Me.DesignMode Then Exit Sub

        If _threadParent IsNot System.Threading.Thread.CurrentThread Then
            Exit Sub
        End If

        Wgl.wglMakeCurrent(m_hDC, m_hGLRC)
        ' Active is a Static local, kept per control instance across calls; while one Display is
        ' drawing, another one entering here waits in this loop until Active is cleared at the
        ' end.
        Do While Active
        Loop

        Active = True

        If Refresh Then
            Gl.glDisable(Gl.GL_DITHER)
            Gl.glClear(Gl.GL_COLOR_BUFFER_BIT Or Gl.GL_DEPTH_BUFFER_BIT)
        End If

        ' Every enabled slot starts from a fresh identity modelview, so transforms never build up
        ' across lists. The modelview of the last enabled list stays current afterwards, and
        ' GetOGLPos, GetPosOGL and the scale overlay read it.
        For Z = 0 To MAX_LIST
            With Lista(Z)
                If .Enabled Then
                    Gl.glLoadIdentity()

                    ' All enabled textures of the list are bound in turn, so the last one bound is
                    ' the texture in effect when the list is called.
                    If .Tess_Enable Then
                        Gl.glEnable(Gl.GL_TEXTURE_2D)
                        For Each xp In .Tess
                            Show_Tex(xp)
                        Next xp
                    End If

                    ' The camera sits at (MAX_RANGE × Prospettiva, 0, 0), 50 units out on X when
                    ' Prospettiva is 1, looking at the view centre with +Z as up.
                    Glu.gluLookAt(MAX_RANGE * Prospettiva, 0, 0, m_centerX, m_centerY, m_centerZ, 0, 0, MAX_RANGE * Prospettiva)

                    ' Global plus per-list angles, in degrees. Theta turns the scene about Y, then
                    ' the scene turns about Z by 90 minus Phi, so a Phi of 0 still gives a
                    ' 90-degree turn.
                    Gl.glRotatef(glbTheta + .Theta, 0, 1, 0)
                    Gl.glRotatef(90 - (glbPhi + .Phi), 0, 0, 1)

                    ' The translation comes after the rotations, so it moves the list along its
                    ' already rotated axes.
                    If .ToTrasl Then Gl.glTranslated(.TraslX, .TraslY, .TraslZ)
                    If .Visible Then
                        Gl.glCallList(WORLD_LIST + Z)
                    End If

                    If .Tess_Enable Then
                        Gl.glDisable(Gl.GL_TEXTURE_2D)
                    End If

                End If
            End With
        Next Z

        ' The swap shows the back buffer; glFinish then waits for GL to complete before the
        ' overlay reads pixels back.
        Gl.glFlush()
        If Refresh Then Gdi.SwapBuffers(m_hDC)
        Gl.glFinish()
        If ScaleShown Then DisplayScale()
        Active = False

    End Sub

    ''' <summary>
    ''' Sets the look-at point from values on a fixed -100..100 scale that does not depend on
    ''' m_Scala. Each coordinate is first clamped to ±400 and then mapped to GL units: 50 gives 2.5,
    ''' and the 400 limit gives 20.
    ''' </summary>
    Public Sub CenterOfView(ByVal centerX As Double, ByVal centerY As Double, ByVal centerZ As Double)
        'imposta il centro del punto di vista (Double)
        centerX = Math.Min(centerX, Range * 80)
        centerX = Math.Max(centerX, -Range * 80)
        centerY = Math.Min(centerY, Range * 80)
        centerY = Math.Max(centerY, -Range * 80)
        centerZ = Math.Min(centerZ, Range * 80)
        centerZ = Math.Max(centerZ, -Range * 80)

        m_centerX = Riscala(centerX, -100, 100, -Range, Range)
        m_centerY = Riscala(centerY, -100, 100, -Range, Range)
        m_centerZ = Riscala(centerZ, -100, 100, -Range, Range)

    End Sub
    ''' <summary>
    ''' Inverse of CenterOfView, returning the look-at point on the -100..100 scale; the centerX/Y/Z
    ''' properties use the ±m_Scala scale instead.
    ''' </summary>
    Public Sub Get_CenterOfView(ByRef centerX As Double, ByRef centerY As Double, ByRef centerZ As Double)
        centerX = Riscala(m_centerX, -Range, Range, -100, 100)
        centerY = Riscala(m_centerY, -Range, Range, -100, 100)
        centerZ = Riscala(m_centerZ, -Range, Range, -100, 100)
    End Sub

    Public Sub Set_ShadeModel(ByVal Modo As GLShadeModel)
        Gl.glShadeModel(Modo)
    End Sub

    Public Function Scala() As Single
        Return m_Scala
    End Function

    Public Function OGLRange() As Single
        Return Range
    End Function

    ''' <summary>
    ''' Global angles in degrees, added to every list's own Theta and Phi in Display; glbPhi also
    ''' turns the compass.
    ''' </summary>
    Public Sub Set_Angle(ByVal tht As Single, ByVal php As Single)
        glbTheta = tht
        glbPhi = php
    End Sub

    ''' <summary>
    ''' Turns a window pixel into model coordinates, using the depth stored under that pixel. x and
    ''' y go to glReadPixels and gluUnProject unchanged, and both count from the lower-left corner,
    ''' so a mouse Y measured from the top must be flipped by the caller. The matrices used are
    ''' whatever is current. OGLCoord needs at least three elements.
    ''' </summary>
    Public Function GetOGLPos(ByVal x As Integer, ByVal y As Integer, ByRef OGLCoord() As Double) As Boolean
        Dim Viewport(3) As Integer
        Dim mvmatrix(15) As Double
        Dim projmatrix(15) As Double
        Dim Esito As Integer
        Dim objX, objY, objZ As Double

        Gl.glGetIntegerv(Gl.GL_VIEWPORT, Viewport)
        Gl.glGetDoublev(Gl.GL_MODELVIEW_MATRIX, mvmatrix)
        Gl.glGetDoublev(Gl.GL_PROJECTION_MATRIX, projmatrix)

        Dim winX As Single, winY As Single, winZ As Single

        winX = CSng(x)
        winY = CSng(y)
        Dim zBuffer(0) As Single
        ' Depth 1.0, the clear value, means nothing was drawn at that pixel, so the point
        ' unprojects onto the far plane.
        Gl.glReadPixels(x, y, 1, 1, Gl.GL_DEPTH_COMPONENT, Gl.GL_FLOAT, zBuffer)
        winZ = zBuffer(0)

        Esito = Glu.gluUnProject(winX, winY, winZ, mvmatrix, projmatrix, Viewport, objX, objY, objZ)

        ' Converts GL units back to model units, the inverse of the mapping used when drawing.
        OGLCoord(0) = Riscala(objX, -Range, Range, -m_Scala, m_Scala)
        OGLCoord(1) = Riscala(objY, -Range, Range, -m_Scala, m_Scala)
        OGLCoord(2) = Riscala(objZ, -Range, Range, -m_Scala, m_Scala)

        ' True only when gluUnProject reports success; OGLCoord is filled either way.
        Return (Esito = Gl.GL_TRUE)

    End Function


    ''' <summary>
    ''' Projects a model-space point to window coordinates, with the origin at the lower left and
    ''' winZ the 0..1 depth, using the current matrices. objX, objY and objZ are ByVal, so the
    ''' mapping below leaves the caller's values unchanged.
    ''' </summary>
    Public Function GetPosOGL(ByVal objX As Double, ByVal objY As Double, ByVal objZ As Double, _
                               ByRef winX As Double, ByRef winY As Double, ByRef winZ As Double) As Boolean

        Dim Viewport(3) As Integer
        Dim mvmatrix(15) As Double
        Dim projmatrix(15) As Double
        Dim Esito As Integer

        Gl.glGetIntegerv(Gl.GL_VIEWPORT, Viewport)
        Gl.glGetDoublev(Gl.GL_MODELVIEW_MATRIX, mvmatrix)
        Gl.glGetDoublev(Gl.GL_PROJECTION_MATRIX, projmatrix)

        objX = Riscala(objX, -m_Scala, m_Scala, -Range, Range)
        objY = Riscala(objY, -m_Scala, m_Scala, -Range, Range)
        objZ = Riscala(objZ, -m_Scala, m_Scala, -Range, Range)

        Esito = Glu.gluProject(objX, objY, objZ, mvmatrix, projmatrix, Viewport, winX, winY, winZ)
        Return (Esito = Gl.GL_TRUE)

    End Function

    Public Sub GLLineWidth(ByVal width As Single)

        Gl.glLineWidth(width)

    End Sub

#Region "Altri ""disegni"""

    ''' <summary>
    ''' Only R, G and B reach GL; the alpha of the Color is ignored.
    ''' </summary>
    Public Sub Set_Color(ByVal mycolor As Color)
        Gl.glColor3f(c_RED(mycolor), c_GREEN(mycolor), c_BLUE(mycolor))
    End Sub

    ''' <summary>
    ''' Same as Set_Color with an explicit alpha from 0 to 1, which matters when blending is on.
    ''' </summary>
    Public Sub Set_Color4F(ByVal mycolor As Color, ByVal alpha As Single)
        Gl.glColor4f(c_RED(mycolor), c_GREEN(mycolor), c_BLUE(mycolor), alpha)
    End Sub

    ''' <summary>
    ''' One quadrilateral face given by four corners. They are emitted in order 1 to 4 as a GL quad,
    ''' so they must go round the face.
    ''' </summary>
    Private Structure Tile
        Public x1 As Double
        Public x2 As Double
        Public X3 As Double
        Public X4 As Double
        Public y1 As Double
        Public y2 As Double
        Public Y3 As Double
        Public Y4 As Double
        Public Z1 As Double
        Public Z2 As Double
        Public Z3 As Double
        Public Z4 As Double
        Public Col As Color
    End Structure

    ''' <summary>
    ''' Builds the six faces of a slab whose top and bottom are trapezoids. The front edge lies on y
    ''' = 0 with length Lato1, the back edge on y = Spess with length Lato2, and the slab spans Z
    ''' from -Altezz/2 to +Altezz/2. The faces are then rotated about the origin and shifted by the
    ''' offsets.
    ''' </summary>
    Private Sub Crea_Prisma(ByRef P() As Tile, ByVal Altezz As Double, ByVal Lato1 As Double, ByVal Lato2 As Double, ByVal Spess As Double, ByVal Theta As Double, ByVal Phi As Double, ByVal ofsX As Double, ByVal ofsY As Double, ByVal ofsZ As Double)

        ' P(0) is the top face, P(1) the bottom, and P(2) to P(5) the sides; every side corner is
        ' copied from a top or bottom corner, so adjacent faces share exact coordinates.
        ReDim P(5)

        'quadrati superiore ed inferiore
        P(0).x1 = Lato1 / 2
        P(0).y1 = 0
        P(0).Z1 = Altezz / 2

        P(0).x2 = -(Lato1 / 2)
        P(0).y2 = 0
        P(0).Z2 = P(0).Z1

        P(0).X3 = -(Lato2 / 2)
        P(0).Y3 = Spess
        P(0).Z3 = P(0).Z1

        P(0).X4 = Lato2 / 2
        P(0).Y4 = Spess
        P(0).Z4 = P(0).Z1

        P(1).x1 = P(0).x1
        P(1).y1 = P(0).y1
        P(1).Z1 = -(Altezz / 2)

        P(1).x2 = P(0).x2
        P(1).y2 = P(0).y2
        P(1).Z2 = P(1).Z1

        P(1).X3 = P(0).X3
        P(1).Y3 = P(0).Y3
        P(1).Z3 = P(1).Z1

        P(1).X4 = P(0).X4
        P(1).Y4 = P(0).Y4
        P(1).Z4 = P(1).Z1

        'quadrato anteriore
        P(2).x1 = P(0).x1
        P(2).y1 = P(0).y1
        P(2).Z1 = P(0).Z1

        P(2).x2 = P(0).X4
        P(2).y2 = P(0).Y4
        P(2).Z2 = P(0).Z4

        P(2).X3 = P(0).X4
        P(2).Y3 = P(0).Y4
        P(2).Z3 = P(1).Z4

        P(2).X4 = P(0).x1
        P(2).Y4 = P(1).y1
        P(2).Z4 = P(1).Z4

        'quadrato posteriore
        P(3).x1 = P(0).x2
        P(3).y1 = P(0).y2
        P(3).Z1 = P(0).Z2

        P(3).x2 = P(0).X3
        P(3).y2 = P(0).Y3
        P(3).Z2 = P(0).Z3

        P(3).X3 = P(0).X3
        P(3).Y3 = P(0).Y3
        P(3).Z3 = P(1).Z3

        P(3).X4 = P(0).x2
        P(3).Y4 = P(0).y2
        P(3).Z4 = P(1).Z4

        'quadrato di destra
        P(4).x1 = P(0).X3
        P(4).y1 = P(0).Y3
        P(4).Z1 = P(0).Z3

        P(4).x2 = P(0).X4
        P(4).y2 = P(0).Y4
        P(4).Z2 = P(0).Z4

        P(4).X3 = P(0).X4
        P(4).Y3 = P(0).Y4
        P(4).Z3 = P(1).Z4

        P(4).X4 = P(0).X3
        P(4).Y4 = P(0).Y3
        P(4).Z4 = P(1).Z3

        'quadrato di sinistra
        P(5).x1 = P(0).x1
        P(5).y1 = P(0).y1
        P(5).Z1 = P(0).Z1

        P(5).x2 = P(0).x2
        P(5).y2 = P(0).y2
        P(5).Z2 = P(0).Z2

        P(5).X3 = P(0).x2
        P(5).Y3 = P(0).y2
        P(5).Z3 = P(1).Z3

        P(5).X4 = P(0).x1
        P(5).Y4 = P(0).y1
        P(5).Z4 = P(1).Z4

        Dim Z As Integer

        ' Theta is applied alone first and then Phi alone, so the combined turn is about X by
        ' Theta followed by about Z by Phi; the offsets come after the rotation.
        For Z = 0 To 5
            Ruota_Tile(P(Z), Theta, 0)
            Ruota_Tile(P(Z), 0, Phi)

            With P(Z)
                .x1 += ofsX
                .y1 += ofsY
                .x2 += ofsX
                .y2 += ofsY
                .X3 += ofsX
                .Y3 += ofsY
                .X4 += ofsX
                .Y4 += ofsY

                .Z1 += ofsZ
                .Z2 += ofsZ
                .Z3 += ofsZ
                .Z4 += ofsZ
            End With
        Next Z
    End Sub

    ''' <summary>
    ''' Rotates the four corners of one face in place. Each corner first turns in the XY plane by
    ''' Phi (X = x cos + y sin, so with Phi 90 a corner at (0,1) moves to (1,0)). It then turns in
    ''' the YZ plane by -Theta, so a positive Theta carries +Y toward -Z.
    ''' </summary>
    Private Sub Ruota_Tile(ByRef S As Tile, ByVal Theta As Double, ByVal Phi As Double)
        '---------------
        Dim radTheta, radPhi As Double
        Dim Senf, Cosf As Double
        Dim Senq, cosq As Double
        Dim Y, Z As Double, X As Double

        radTheta = -Theta / RAD
        radPhi = Phi / RAD

        Senq = Math.Sin(radTheta)
        cosq = Math.Cos(radTheta)

        Senf = Math.Sin(radPhi)
        Cosf = Math.Cos(radPhi)

        With S
            ' Temporaries hold the first step's results, so each assignment still reads the values
            ' from before the rotation.
            Z = .Z1
            Y = (.y1 * Cosf) - (.x1 * Senf)
            X = (.y1 * Senf) + (.x1 * Cosf)

            .x1 = X
            .y1 = (Y * cosq) - (Z * Senq)
            .Z1 = (Y * Senq) + (Z * cosq)

            Z = .Z2
            Y = (.y2 * Cosf) - (.x2 * Senf)
            X = (.y2 * Senf) + (.x2 * Cosf)

            .x2 = X
            .y2 = (Y * cosq) - (Z * Senq)
            .Z2 = (Y * Senq) + (Z * cosq)

            Z = .Z3
            Y = (.Y3 * Cosf) - (.X3 * Senf)
            X = (.Y3 * Senf) + (.X3 * Cosf)

            .X3 = X
            .Y3 = (Y * cosq) - (Z * Senq)
            .Z3 = (Y * Senq) + (Z * cosq)

            Z = .Z4
            Y = (.Y4 * Cosf) - (.X4 * Senf)
            X = (.Y4 * Senf) + (.X4 * Cosf)

            .X4 = X
            .Y4 = (Y * cosq) - (Z * Senq)
            .Z4 = (Y * Senq) + (Z * cosq)
        End With

    End Sub

#End Region

#Region "Draws of OpenGL"

    ''' <summary>
    ''' Draws a sphere, or a patch of one, in immediate mode at the model point (X, Y, Z). nrlist is
    ''' only range-checked, so a caller who wants the sphere in a list must wrap the call in NewList
    ''' and EndList. Returns glGetError after drawing, or at once when nrlist is out of range.
    ''' </summary>
    Public Function Sphere(ByVal nrlist As Integer, ByVal Raggio As Double, Optional ByVal X As Double = 0, _
                            Optional ByVal Y As Double = 0, Optional ByVal Z As Double = 0, Optional ByVal Slices As Integer = 32, _
                            Optional ByVal phiINI As Double = 0.0F, Optional ByVal phiEND As Double = 2 * Math.PI, _
                            Optional ByVal thetaINI As Double = 0.0F, Optional ByVal thetaEND As Double = 2 * Math.PI, _
                            Optional ByVal Method As Integer = 0) As Integer

        Dim r As Double
        Dim x1, y1, z1 As Double, Stacks As Integer
        '---------------
        Dim Phi, Phi2 As Double
        Dim Theta As Double
        Dim Xsin, ycos, Xcos, Ysin As Double
        Dim P1(2) As Double, P2(2) As Double
        '---------------

        If nrlist < 0 Or nrlist > MAX_LIST Then Return Gl.glGetError()

        ' The radius and the centre are converted from model to GL units.
        r = Riscala(Raggio, -m_Scala, m_Scala, -Range, Range)

        x1 = Riscala(X, -m_Scala, m_Scala, -Range, Range)
        y1 = Riscala(Y, -m_Scala, m_Scala, -Range, Range)
        z1 = Riscala(Z, -m_Scala, m_Scala, -Range, Range)

        ' Slices sets both the number of steps around (J) and, halved, the number of bands (I);
        ' its sign is dropped.
        Stacks = Slices

        r = Math.Abs(r)
        Stacks = Math.Abs(Stacks)

        ' Below 4 slices, or with no radius, only the centre is drawn, as a single point.
        If Stacks < 4 Or r <= 0 Then
            Gl.glBegin(Gl.GL_POINTS)
            Gl.glVertex3d(x1, y1, z1)
            Gl.glEnd()
            Return Gl.glGetError()
        End If

        'Disegna Lista Punti Sfera

        Dim I, J As Integer

        ' Stacks / 2 bands, 16 with the default of 32, each drawn as one strip of Stacks + 1
        ' vertex pairs.
        For I = 0 To Stacks / 2 - 1

            Phi = phiINI + I * (phiEND - phiINI) / (Stacks / 2)
            Phi2 = phiINI + (I + 1) * (phiEND - phiINI) / (Stacks / 2)

            If Method = 0 Then
                Gl.glBegin(Gl.GL_QUAD_STRIP)
            Else
                Gl.glBegin(Gl.GL_TRIANGLE_STRIP)
            End If

            For J = 0 To Stacks

                Theta = thetaINI + J * (thetaEND - thetaINI) / Stacks

                ' Unit direction (cos Phi cos Theta, sin Phi, cos Phi sin Theta): Phi is measured
                ' from the XZ plane toward +Y, and Theta turns about Y. The same vector is the
                ' normal and, scaled by r and added to the centre, the position.
                Xsin = Math.Cos(Phi)
                ycos = Math.Cos(Theta)
                Xcos = Math.Cos(Phi)
                Ysin = Math.Sin(Theta)

                P1(0) = Xsin * ycos
                P1(1) = Math.Sin(Phi)
                P1(2) = Xcos * Ysin

                Gl.glNormal3d(P1(0), P1(1), P1(2))
                ' Texture s runs from 0 to 1 around with J, and t runs from 0 to 1 across the
                ' bands as 2·I/Stacks.
                Gl.glTexCoord2f(CSng(J / Stacks), CSng(2 * I / Stacks))

                Gl.glVertex3d(x1 + (r * P1(0)), y1 + (r * P1(1)), z1 + (r * P1(2)))

                Xsin = Math.Cos(Phi2)
                ycos = Math.Cos(Theta)
                Xcos = Math.Cos(Phi2)
                Ysin = Math.Sin(Theta)

                P2(0) = Xsin * ycos
                P2(1) = Math.Sin(Phi2)
                P2(2) = Xcos * Ysin

                Gl.glNormal3d(P2(0), P2(1), P2(2))
                Gl.glTexCoord2f(CSng(J / Stacks), CSng(2 * (I + 1) / Stacks))

                Gl.glVertex3d(x1 + (r * P2(0)), y1 + (r * P2(1)), z1 + (r * P2(2)))

            Next J

            Gl.glEnd()

        Next I

        Return Gl.glGetError()
    End Function

    ''' <summary>
    ''' Draws a GLU sphere of the given model radius at the model point in immediate mode, using
    ''' Slices for both slices and stacks; the matrix push and pop undo the translation.
    ''' </summary>
    Public Function GLUSphere(ByVal nrlist As Integer, ByVal Raggio As Double, Optional ByVal X As Double = 0, _
                            Optional ByVal Y As Double = 0, Optional ByVal Z As Double = 0, Optional ByVal Slices As Integer = 32) As Integer

        Dim r As Double
        Dim x1, y1, z1 As Double
        Dim M As Glu.GLUquadric
        '---------------

        If nrlist >= 0 And nrlist <= MAX_LIST Then

            Gl.glPushMatrix()

            r = Riscala(Raggio, -m_Scala, m_Scala, -Range, Range)
            M = Glu.gluNewQuadric()

            x1 = Riscala(X, -m_Scala, m_Scala, -Range, Range)
            y1 = Riscala(Y, -m_Scala, m_Scala, -Range, Range)
            z1 = Riscala(Z, -m_Scala, m_Scala, -Range, Range)

            Gl.glTranslated(x1, y1, z1)

            Glu.gluSphere(M, r, Slices, Slices)
            Gl.glPopMatrix()

        End If

        Glu.gluDeleteQuadric(M)

        Return Gl.glGetError()

    End Function

    Private Sub Prismoide2(ByVal Pstart() As Double, ByVal Pend() As Double, ByVal Nvertici As Double, _
                            ByVal base1 As Array, ByVal base2 As Array, ByRef P() As Tile, ByVal Theta As Double, _
                            ByVal Phi As Double, ByVal ofsX As Double, ByVal ofsY As Double, ByVal ofsZ As Double)

        'quadrati superiore ed inferiore
        ReDim P(Nvertici)

        Dim I As Integer
        For I = 1 To Nvertici
            ' The base offsets are added to x and z only, whatever the direction from Pstart to
            ' Pend; start corners share y = Pstart(2) and end corners y = Pend(2).
            P(I).x1 = Pstart(1) + base1(I + 1, 1)
            P(I).y1 = Pstart(2)
            P(I).Z1 = Pstart(3) + base1(I + 1, 2)

            P(I).x2 = Pstart(1) + base1(I, 1)
            P(I).y2 = Pstart(2)
            P(I).Z2 = Pstart(3) + base1(I, 2)

            P(I).X3 = Pend(1) + base2(I, 1)
            P(I).Y3 = Pend(2)
            P(I).Z3 = Pend(3) + base2(I, 2)

            P(I).X4 = Pend(1) + base2(I + 1, 1)
            P(I).Y4 = Pend(2)
            P(I).Z4 = Pend(3) + base2(I + 1, 2)
        Next I

        Dim Z As Integer
        ' Same rotation and offset steps as in Crea_Prisma.
        For Z = 1 To Nvertici
            Ruota_Tile(P(Z), Theta, 0.0F)
            Ruota_Tile(P(Z), 0.0F, Phi)

            With P(Z)
                .x1 += ofsX
                .y1 += ofsY
                .x2 += ofsX
                .y2 += ofsY
                .X3 += ofsX
                .Y3 += ofsY
                .X4 += ofsX
                .Y4 += ofsY

                .Z1 += ofsZ
                .Z2 += ofsZ
                .Z3 += ofsZ
                .Z4 += ofsZ
            End With
        Next Z

    End Sub

    ''' <summary>
    ''' Draws the faces from the private overload as separate GL quads, using lCE, lCN and lCH as
    ''' the X, Y and Z offsets. With Colore -1 the current GL colour is kept; otherwise each corner
    ''' is shaded from Colore by its distance from the origin. Returns 0.
    ''' </summary>
    Public Function Prismoide2(ByVal Pstart() As Double, ByVal Pend() As Double, ByVal Nvertici As Double, _
                               ByVal base1 As Array, ByVal base2 As Array, _
                               ByVal lCH As Double, ByVal lCE As Double, ByVal lCN As Double, ByVal Theta As Double, ByVal Phi As Double, ByVal Colore As Integer) As Integer

        Dim punto(2) As Double
        Dim P() As Tile
        Dim modulo As Double
        Dim Z2 As Integer
        Dim maxVal, minVal As Double
        Dim combVal As Double

        ReDim P(0)

        Prismoide2(Pstart, Pend, Nvertici, base1, base2, P, Theta, Phi, CSng(lCE), CSng(lCN), CSng(lCH))

        ' The distance range over all corners, in model units before scaling, sets the shading
        ' span.
        If Colore <> -1 Then
            modulo = Math.Sqrt(((Pend(1) - Pstart(1)) ^ 2) + _
                       ((Pend(2) - Pstart(2)) ^ 2) + (Pend(3) - Pstart(3)) ^ 2)
            Distanze_MinMax(P, Nvertici, minVal, maxVal)
        End If

        For Z2 = 1 To Nvertici
            Gl.glBegin(Gl.GL_QUADS)

            With P(Z2)
                punto(0) = .x1
                punto(1) = .y1
                punto(2) = .Z1
                ' The nearest corner gets combVal 1 and full Colore; the farthest gets 0 and 70%
                ' of each channel (see ScalaColoreRGB).
                If Colore <> -1 Then
                    modulo = Math.Sqrt((punto(0) ^ 2) + (punto(1) ^ 2) + (punto(2) ^ 2))
                    combVal = Riscala(modulo, minVal, maxVal, 1, 0)
                    Set_Color(Color.FromArgb(ScalaColoreRGB(Colore, combVal, 70)))
                End If
                ' Vertex3dv converts punto to GL units in place, which is harmless because punto
                ' is refilled for each corner.
                Vertex3dv(punto)

                punto(0) = .x2
                punto(1) = .y2
                punto(2) = .Z2
                If Colore <> -1 Then
                    modulo = Math.Sqrt((punto(0) ^ 2) + (punto(1) ^ 2) + (punto(2) ^ 2))
                    combVal = Riscala(modulo, minVal, maxVal, 1, 0)
                    Set_Color(Color.FromArgb(ScalaColoreRGB(Colore, combVal, 70)))
                End If
                Vertex3dv(punto)

                punto(0) = .X3
                punto(1) = .Y3
                punto(2) = .Z3
                If Colore <> -1 Then
                    modulo = Math.Sqrt((punto(0) ^ 2) + (punto(1) ^ 2) + (punto(2) ^ 2))
                    combVal = Riscala(modulo, minVal, maxVal, 1, 0)
                    Set_Color(Color.FromArgb(ScalaColoreRGB(Colore, combVal, 70)))
                End If
                Vertex3dv(punto)

                punto(0) = .X4
                punto(1) = .Y4
                punto(2) = .Z4
                If Colore <> -1 Then
                    modulo = Math.Sqrt((punto(0) ^ 2) + (punto(1) ^ 2) + (punto(2) ^ 2))
                    combVal = Riscala(modulo, minVal, maxVal, 1, 0)
                    Set_Color(Color.FromArgb(ScalaColoreRGB(Colore, combVal, 70)))
                End If
                Vertex3dv(punto)
            End With
            Gl.glEnd()
        Next Z2

        P = Nothing
        punto = Nothing

        Return 0
    End Function

    ''' <summary>The least and greatest distance from the origin of the corners of tiles 1 to Nvertici.</summary>
    Private Sub Distanze_MinMax(ByVal P() As Tile, ByVal Nvertici As Double, ByRef minVal As Double, ByRef maxVal As Double)
        ' The first corner replaces both start values unless its distance exceeds 9999999.
        minVal = 9999999
        maxVal = -9999999
        For k As Integer = 1 To Nvertici
            With P(k)
                For Each modulo As Double In {Math.Sqrt(.x1 ^ 2 + .y1 ^ 2 + .Z1 ^ 2), Math.Sqrt(.x2 ^ 2 + .y2 ^ 2 + .Z2 ^ 2), _
                                              Math.Sqrt(.X3 ^ 2 + .Y3 ^ 2 + .Z3 ^ 2), Math.Sqrt(.X4 ^ 2 + .Y4 ^ 2 + .Z4 ^ 2)}
                    minVal = Math.Min(minVal, modulo)
                    maxVal = Math.Max(maxVal, modulo)
                Next
            End With
        Next k
    End Sub

    ''' <summary>
    ''' Like Prismoide2, but with one shared base whose offsets are laid at right angles to the axis
    ''' in the YZ plane. xg and yg pass through to the private overload, which subtracts xg/100 and
    ''' yg/100 from the base columns. Returns 0.
    ''' </summary>
    Public Function Prismoide(ByVal Pstart() As Double, ByVal Pend() As Double, ByVal Nvertici As Double, _
                            ByVal base As Array, _
                            ByVal lCH As Double, ByVal lCE As Double, ByVal lCN As Double, _
                            ByVal Theta As Double, ByVal Phi As Double, ByVal Colore As Integer, _
                            ByRef xg As Single, ByRef yg As Single) As Integer

        Dim punto(2) As Double
        Dim P() As Tile
        Dim modulo As Double
        Dim Z2 As Integer
        Dim maxVal, minVal As Double
        Dim combVal As Double

        ReDim P(0)

        ' The offsets are lCE on X, lCN on Y and lCH on Z.
        Prismoide(Pstart, Pend, Nvertici, base, P, Theta, Phi, CSng(lCE), CSng(lCN), CSng(lCH), xg, yg)

        If Colore <> -1 Then
            modulo = Math.Sqrt(((Pend(1) - Pstart(1)) ^ 2) + _
                       ((Pend(2) - Pstart(2)) ^ 2) + (Pend(3) - Pstart(3)) ^ 2)
            Distanze_MinMax(P, Nvertici, minVal, maxVal)
        End If

        ' Shading and drawing work as in Prismoide2.
        For Z2 = 1 To Nvertici
            Gl.glBegin(Gl.GL_QUADS)

            With P(Z2)
                punto(0) = .x1
                punto(1) = .y1
                punto(2) = .Z1
                If Colore <> -1 Then
                    modulo = Math.Sqrt((punto(0) ^ 2) + (punto(1) ^ 2) + (punto(2) ^ 2))
                    combVal = Riscala(modulo, minVal, maxVal, 1, 0)
                    Set_Color(Color.FromArgb(ScalaColoreRGB(Colore, combVal, 70)))
                End If
                Vertex3dv(punto)

                punto(0) = .x2
                punto(1) = .y2
                punto(2) = .Z2
                If Colore <> -1 Then
                    modulo = Math.Sqrt((punto(0) ^ 2) + (punto(1) ^ 2) + (punto(2) ^ 2))
                    combVal = Riscala(modulo, minVal, maxVal, 1, 0)
                    Set_Color(Color.FromArgb(ScalaColoreRGB(Colore, combVal, 70)))
                End If
                Vertex3dv(punto)


                punto(0) = .X3
                punto(1) = .Y3
                punto(2) = .Z3
                If Colore <> -1 Then
                    modulo = Math.Sqrt((punto(0) ^ 2) + (punto(1) ^ 2) + (punto(2) ^ 2))
                    combVal = Riscala(modulo, minVal, maxVal, 1, 0)
                    Set_Color(Color.FromArgb(ScalaColoreRGB(Colore, combVal, 70)))
                End If
                Vertex3dv(punto)

                punto(0) = .X4
                punto(1) = .Y4
                punto(2) = .Z4
                If Colore <> -1 Then
                    modulo = Math.Sqrt((punto(0) ^ 2) + (punto(1) ^ 2) + (punto(2) ^ 2))
                    combVal = Riscala(modulo, minVal, maxVal, 1, 0)
                    Set_Color(Color.FromArgb(ScalaColoreRGB(Colore, combVal, 70)))
                End If

                Vertex3dv(punto)
            End With
            Gl.glEnd()
        Next Z2

        P = Nothing
        punto = Nothing

        Return 0
    End Function

    ''' <summary>
    ''' Builds Nvertici side faces from one base profile placed at both ends. Column 1 of a base row
    ''' shifts x, and column 2 is laid along the direction at right angles to the axis within the YZ
    ''' plane. Tile i uses base rows i and i+1, so the base needs Nvertici + 1 rows.
    ''' </summary>
    Private Sub Prismoide(ByVal Pstart() As Double, ByVal Pend() As Double, ByVal Nvertici As Double, _
                            ByVal base As Array, ByRef P() As Tile, ByVal Theta As Double, _
                            ByVal Phi As Double, ByVal ofsX As Double, ByVal ofsY As Double, ByVal ofsZ As Double, ByRef xg As Single, ByRef yg As Single)

        Dim i As Integer, z As Integer
        Dim a0 As Single, sr As Single, cr As Single

        'quadrati superiore ed inferiore
        ReDim P(Nvertici)
        ' a0 is the axis angle in the YZ plane, measured from the Y axis. When the Y difference is
        ' zero, Double division gives ±Infinity and Atan returns ±π/2; when both differences are
        ' zero, the result is NaN.
        a0 = Math.Atan((Pend(3) - Pstart(3)) / (Pend(2) - Pstart(2)))
        sr = Math.Sin(a0)
        cr = Math.Cos(a0)

        For i = 1 To Nvertici
            ' A base value v moves the corner by (-v sin a0, v cos a0) in (y, z), at right angles
            ' to the axis direction (cos a0, sin a0).
            P(i).x1 = Pstart(1) + base(i + 1, 1) - xg / 100
            P(i).y1 = Pstart(2) - (base(i + 1, 2) - yg / 100) * sr
            P(i).Z1 = Pstart(3) + (base(i + 1, 2) - yg / 100) * cr

            P(i).x2 = Pstart(1) + base(i, 1) - xg / 100
            P(i).y2 = Pstart(2) - (base(i, 2) - yg / 100) * sr
            P(i).Z2 = Pstart(3) + (base(i, 2) - yg / 100) * cr

            P(i).X3 = Pend(1) + base(i, 1) - xg / 100
            P(i).Y3 = Pend(2) - (base(i, 2) - yg / 100) * sr
            P(i).Z3 = Pend(3) + (base(i, 2) - yg / 100) * cr

            P(i).X4 = Pend(1) + base(i + 1, 1) - xg / 100
            P(i).Y4 = Pend(2) - (base(i + 1, 2) - yg / 100) * sr
            P(i).Z4 = Pend(3) + (base(i + 1, 2) - yg / 100) * cr
        Next i

        ' Same rotation and offset steps as in Crea_Prisma.
        For z = 1 To Nvertici
            Ruota_Tile(P(z), Theta, 0.0F)
            Ruota_Tile(P(z), 0.0F, Phi)

            With P(z)
                .x1 += ofsX
                .y1 += ofsY
                .x2 += ofsX
                .y2 += ofsY
                .X3 += ofsX
                .Y3 += ofsY
                .X4 += ofsX
                .Y4 += ofsY

                .Z1 += ofsZ
                .Z2 += ofsZ
                .Z3 += ofsZ
                .Z4 += ofsZ
            End With
        Next z

    End Sub

    ''' <summary>
    ''' Draws the six-face slab built by Crea_Prisma, offset by lCE, lCN and lCH on X, Y and Z, with
    ''' the same optional distance shading as Prismoide2. Returns 0.
    ''' </summary>
    Public Function Prisma(ByVal Altezz As Double, ByVal Lato1 As Double, ByVal Lato2 As Double, ByVal Spess As Double, _
                            ByVal lCH As Double, ByVal lCE As Double, ByVal lCN As Double, _
                            ByVal Theta As Double, ByVal Phi As Double, ByVal Colore As Integer) As Integer


        Dim punto(2) As Double
        Dim P() As Tile
        Dim Z1 As Integer
        Dim modulo As Double
        Dim minVal, maxVal As Double
        Dim combVal As Double

        ReDim P(0)

        Crea_Prisma(P, Altezz, Lato1, Lato2, Spess, Theta, Phi, CSng(lCE), CSng(lCN), CSng(lCH))

        ' The distance range over the 24 face corners, in model units, sets the shading span.
        If Colore <> -1 Then
            minVal = 9999999
            maxVal = -9999999

            For Z1 = 0 To 5
                modulo = Math.Sqrt((P(Z1).x1 ^ 2) + (P(Z1).y1 ^ 2) + (P(Z1).Z1 ^ 2))
                minVal = Math.Min(minVal, modulo)
                maxVal = Math.Max(maxVal, modulo)

                modulo = Math.Sqrt((P(Z1).x2 ^ 2) + (P(Z1).y2 ^ 2) + (P(Z1).Z2 ^ 2))
                minVal = Math.Min(minVal, modulo)
                maxVal = Math.Max(maxVal, modulo)

                modulo = Math.Sqrt((P(Z1).X3 ^ 2) + (P(Z1).Y3 ^ 2) + (P(Z1).Z3 ^ 2))
                minVal = Math.Min(minVal, modulo)
                maxVal = Math.Max(maxVal, modulo)

                modulo = Math.Sqrt((P(Z1).X4 ^ 2) + (P(Z1).Y4 ^ 2) + (P(Z1).Z4 ^ 2))
                minVal = Math.Min(minVal, modulo)
                maxVal = Math.Max(maxVal, modulo)
            Next Z1
        End If

        ' Each face is its own GL_QUADS batch of four corners.
        For Z1 = 0 To 5
            Gl.glBegin(Gl.GL_QUADS)

            With P(Z1)
                '--------------
                punto(0) = .x1
                punto(1) = .y1
                punto(2) = .Z1
                If Colore <> -1 Then
                    modulo = Math.Sqrt((punto(0) ^ 2) + (punto(1) ^ 2) + (punto(2) ^ 2))
                    combVal = Riscala(modulo, minVal, maxVal, 1, 0)
                    Set_Color(Color.FromArgb(ScalaColoreRGB(Colore, combVal, 70)))
                End If
                Vertex3dv(punto)
                '--------------

                punto(0) = .x2
                punto(1) = .y2
                punto(2) = .Z2
                If Colore <> -1 Then
                    modulo = Math.Sqrt((punto(0) ^ 2) + (punto(1) ^ 2) + (punto(2) ^ 2))
                    combVal = Riscala(modulo, minVal, maxVal, 1, 0)
                    Set_Color(Color.FromArgb(ScalaColoreRGB(Colore, combVal, 70)))
                End If
                Vertex3dv(punto)

                '--------------

                punto(0) = .X3
                punto(1) = .Y3
                punto(2) = .Z3
                If Colore <> -1 Then
                    modulo = Math.Sqrt((punto(0) ^ 2) + (punto(1) ^ 2) + (punto(2) ^ 2))
                    combVal = Riscala(modulo, minVal, maxVal, 1, 0)
                    Set_Color(Color.FromArgb(ScalaColoreRGB(Colore, combVal, 70)))
                End If
                Vertex3dv(punto)

                '--------------

                punto(0) = .X4
                punto(1) = .Y4
                punto(2) = .Z4
                If Colore <> -1 Then
                    modulo = Math.Sqrt((punto(0) ^ 2) + (punto(1) ^ 2) + (punto(2) ^ 2))
                    combVal = Riscala(modulo, minVal, maxVal, 1, 0)
                    Set_Color(Color.FromArgb(ScalaColoreRGB(Colore, combVal, 70)))
                End If
                Vertex3dv(punto)

                '--------------
            End With

            Gl.glEnd()

        Next Z1

        P = Nothing
        punto = Nothing

        Return 0
    End Function

    ''' <summary>
    ''' Draws a flat ring, or a full disc when innerRadius is 0, in the Z = 0 plane of a frame moved
    ''' to the model point and then turned about X and Y by the given degrees. Immediate mode, with
    ''' the matrix restored afterwards; returns glGetError.
    ''' </summary>
    Public Function GLUDisk(ByVal nrlist As Integer, ByVal innerRadius As Double, ByVal outerRadius As Double, _
                            Optional ByVal X As Double = 0, _
                            Optional ByVal Y As Double = 0, Optional ByVal Z As Double = 0, Optional ByVal Slices As Integer = 32, _
                            Optional ByVal loops As Integer = 10, Optional ByVal RotateX As Single = 0, Optional ByVal RotateY As Single = 0) As Integer

        Dim x1, y1, z1 As Double, x2 As Double

        Dim M As Glu.GLUquadric
        '---------------

        If nrlist >= 0 And nrlist <= MAX_LIST Then

            Gl.glPushMatrix()

            x2 = Riscala(innerRadius, -m_Scala, m_Scala, -Range, Range)
            Dim R As Double = Riscala(outerRadius, -m_Scala, m_Scala, -Range, Range)
            M = Glu.gluNewQuadric()
            x1 = Riscala(X, -m_Scala, m_Scala, -Range, Range)
            y1 = Riscala(Y, -m_Scala, m_Scala, -Range, Range)
            z1 = Riscala(Z, -m_Scala, m_Scala, -Range, Range)

            Gl.glTranslated(x1, y1, z1)

            ' A Single used as a condition is True when nonzero, so an angle of zero skips the
            ' rotation.
            If RotateX Then Gl.glRotatef(RotateX, 1, 0, 0)
            If RotateY Then Gl.glRotatef(RotateY, 0, 1, 0)

            ' Slices divide the ring around its circumference; loops divide it radially.
            Glu.gluDisk(M, x2, R, Slices, loops)

            Gl.glPopMatrix()

        End If

        Glu.gluDeleteQuadric(M)

        Return Gl.glGetError()

    End Function

    ''' <summary>
    ''' Like GLUDisk, restricted to the sector that starts at startAngle and sweeps sweepAngle
    ''' degrees.
    ''' </summary>
    Public Function GLUPartialDisk(ByVal nrlist As Integer, ByVal innerRadius As Double, ByVal outerRadius As Double, _
                                    Optional ByVal X As Single = 0, Optional ByVal Y As Single = 0, Optional ByVal Z As Single = 0, _
                                    Optional ByVal Slices As Integer = 32, Optional ByVal loops As Integer = 10, _
                                    Optional ByVal startAngle As Single = 0, Optional ByVal sweepAngle As Single = 360, _
                                    Optional ByVal RotateX As Single = 0, Optional ByVal RotateY As Single = 0) As Integer

        Dim x1, y1, z1 As Double, x2 As Double

        Dim M As Glu.GLUquadric
        '---------------

        If nrlist >= 0 And nrlist <= MAX_LIST Then

            Gl.glPushMatrix()

            x2 = Riscala(innerRadius, -m_Scala, m_Scala, -Range, Range)
            Dim R As Double = Riscala(outerRadius, -m_Scala, m_Scala, -Range, Range)
            M = Glu.gluNewQuadric()
            x1 = Riscala(X, -m_Scala, m_Scala, -Range, Range)
            y1 = Riscala(Y, -m_Scala, m_Scala, -Range, Range)
            z1 = Riscala(Z, -m_Scala, m_Scala, -Range, Range)

            Gl.glTranslated(x1, y1, z1)

            If RotateX Then Gl.glRotatef(RotateX, 1, 0, 0)
            If RotateY Then Gl.glRotatef(RotateY, 0, 1, 0)


            ' GLU measures these angles in degrees, clockwise from +Y.
            Glu.gluPartialDisk(M, x2, R, Slices, loops, startAngle, sweepAngle)

            Gl.glPopMatrix()

        End If

        Glu.gluDeleteQuadric(M)

        Return Gl.glGetError()

    End Function

    ''' <summary>
    ''' Draws a GLU cylinder or cone along +Z from the model point (OffsX, OffsY, OffsZ), with the
    ''' radii and height converted to GL units and 32 slices and stacks. Returns glGetError, or
    ''' returns at once when nrlist is out of range.
    ''' </summary>
    Public Function GLUCylinder(ByVal nrlist As Integer, ByVal RaggioBase As Double, ByVal RaggioTop As Double, ByVal Altezza As Double, ByVal OffsZ As Double, _
                    Optional ByVal OffsX As Double = 0, Optional ByVal OffsY As Double = 0) As Integer


        If nrlist < 0 Or nrlist > MAX_LIST Then Return Gl.glGetError()

        Dim R1, R2 As Double, A, x, y, z As Double

        Dim M As Glu.GLUquadric

        R1 = Riscala(RaggioBase, -m_Scala, m_Scala, -Range, Range)
        R2 = Riscala(RaggioTop, -m_Scala, m_Scala, -Range, Range)

        A = Riscala(Altezza, -m_Scala, m_Scala, -Range, Range)
        x = Riscala(OffsX, -m_Scala, m_Scala, -Range, Range)
        y = Riscala(OffsY, -m_Scala, m_Scala, -Range, Range)
        z = Riscala(OffsZ, -m_Scala, m_Scala, -Range, Range)

        Gl.glPushMatrix()

        M = Glu.gluNewQuadric()

        Gl.glTranslated(x, y, z)

        Glu.gluCylinder(M, R1, R2, A, 32, 32)

        Gl.glPopMatrix()

        Glu.gluDeleteQuadric(M)

        Return Gl.glGetError()

    End Function

#End Region

#Region "Text Draws (3dFont)"

    ''' <summary>
    ''' Builds 3D outline glyphs of the given face into 256 fresh list names and returns the first
    ''' one in ID; it needs m_hDC and a current context. On failure the names are freed and the
    ''' result is False.
    ''' </summary>
    Public Function Create3dFont(ByRef ID As Integer, ByVal Typeface As String, _
                                  ByVal Height As Integer, ByVal weight As Integer, ByVal Italic As Boolean) As Boolean
        Dim glFont(256) As Gdi.GLYPHMETRICSFLOAT  ' Storage For 256 Characters
        Dim test As Boolean, Flag As Boolean
        Dim hFont As IntPtr

        ' glGenLists returns 0 when it cannot reserve 256 consecutive names.
        ID = Gl.glGenLists(256)

        If ID = 0 Then Return False

        ' A GDI font is selected into m_hDC only while the glyphs are built; afterwards the old
        ' font comes back and the new one is deleted.
        hFont = Gdi.CreateFont(Height, 0, 0, 0, weight, Italic, False, False, 0, 4, 0, 4, 0, Typeface)
        Dim hOldFont As IntPtr = Gdi.SelectObject(m_hDC, hFont)

        ' Characters 0 to 254, with deviation 0 and extrusion depth 0.1; glFont receives the glyph
        ' metrics.
        test = Wgl.wglUseFontOutlinesA(m_hDC, 0, 255, ID, 0.0F, 0.1F, 1, glFont)
        If test = False Then
            Flag = False
            Gl.glDeleteLists(ID, 256)
        Else
            Flag = True
        End If

        Gdi.SelectObject(m_hDC, hOldFont)
        Gdi.DeleteObject(hFont)

        Create3dFont = Flag
    End Function

    ''' <summary>
    ''' Draws S in the 3D outline font at a model point, scaled by scalaF (values ≤ 0 count as 1)
    ''' and optionally turned about X and Y. Each character byte calls list ARIAL36 + code.
    ''' </summary>
    Public Sub DrawText(ByRef S As String, ByVal X As Double, ByVal Y As Double, ByVal Z As Double, ByVal Colore As Color, _
                        Optional ByVal scalaF As Single = 1, Optional ByVal RotateX As Single = 0, _
                            Optional ByVal RotateY As Single = 0, Optional ByVal RotateZ As Single = 0)

        If String.IsNullOrEmpty(S) Then Exit Sub

        Dim C() As Char
        Dim px, py, pz As Double
        Dim ss As Double = scalaF
        If ss <= 0 Then ss = 1

        ' The position is divided by the scale because glScaled below applies to it too: with ss 2
        ' and a GL position of 4, px is 2, which lands at 4 after scaling.
        px = Riscala(X, -m_Scala, m_Scala, -Range, Range) / ss
        py = Riscala(Y, -m_Scala, m_Scala, -Range, Range) / ss
        pz = Riscala(Z, -m_Scala, m_Scala, -Range, Range) / ss

        ' GL_LIST_BIT saves the list base, and the matrix push keeps glyph advances from leaking
        ' out; both are restored at the end.
        Gl.glPushAttrib(Gl.GL_LIST_BIT)
        Gl.glPushMatrix()

        Gl.glScaled(ss, ss, ss)
        Gl.glListBase(ARIAL36)

        Gl.glColor3f(c_RED(Colore), c_GREEN(Colore), c_BLUE(Colore))
        Gl.glTranslated(px, py, pz)

        If RotateX Then Gl.glRotatef(RotateX, 1, 0, 0)
        If RotateY Then Gl.glRotatef(RotateY, 0, 1, 0)

        C = S.ToCharArray
        ' The String is marshalled as ANSI, one byte per character, matching GL_UNSIGNED_BYTE.
        glCallLists(Len(S), Gl.GL_UNSIGNED_BYTE, New String(C))
        Gl.glPopMatrix()

        Gl.glPopAttrib()

        C = Nothing
    End Sub

    ''' <summary>
    ''' Estimates the width of S in model units from 0.6 GL units per character, times scalaF
    ''' (values ≤ 0 count as 1).
    ''' </summary>
    Public Function SizeText(ByVal S As String, Optional ByVal scalaF As Double = 1) As Double

        Dim v As Single

        If scalaF <= 0 Then scalaF = 1

        v = Len(S)

        ' With m_Scala 100, four characters give 2.4 GL units, which becomes 48 × scalaF model
        ' units.
        SizeText = Riscala(v * 0.6, -Range, Range, -m_Scala, m_Scala) * scalaF
    End Function

#End Region

#Region "Text Draws (2dFont)"

    ''' <summary>
    ''' Same as Create3dFont but with flat bitmap glyphs, which are drawn at the raster position and
    ''' are unaffected by rotation or scale.
    ''' </summary>
    Public Function Create2dFont(ByRef ID As Integer, ByVal Typeface As String, _
                                  ByVal Height As Integer, ByVal weight As Integer, ByVal Italic As Boolean) As Boolean
        Dim test As Boolean, Flag As Boolean
        Dim hFont As IntPtr

        ID = Gl.glGenLists(256)

        If ID = 0 Then Return False

        hFont = Gdi.CreateFont(Height, 0, 0, 0, weight, Italic, False, False, 0, 4, 0, 4, 0, Typeface)
        Dim hOldFont As IntPtr = Gdi.SelectObject(m_hDC, hFont)

        ' Characters 0 to 254 go into lists ID to ID + 254.
        test = Wgl.wglUseFontBitmapsA(m_hDC, 0, 255, ID)
        If test = False Then
            Flag = False
            Gl.glDeleteLists(ID, 256)
        Else
            Flag = True
        End If

        Gdi.SelectObject(m_hDC, hOldFont)
        Gdi.DeleteObject(hFont)

        Create2dFont = Flag
    End Function

    ''' <summary>
    ''' Draws S in a bitmap font at a model point. FontSize is clamped to 1..12 and picks from
    ''' Font2D, so FontSize 6 uses the 12-pixel font; the list base stays set to that font
    ''' afterwards.
    ''' </summary>
    Public Sub Draw2DText(ByVal S As String, ByVal X As Double, ByVal Y As Double, ByVal Z As Double, Optional ByVal FontSize As Integer = 1)
        Dim C() As Char
        Dim px, py, pz As Double

        If String.IsNullOrEmpty(S) Then Exit Sub

        px = Riscala(X, -m_Scala, m_Scala, -Range, Range)
        py = Riscala(Y, -m_Scala, m_Scala, -Range, Range)
        pz = Riscala(Z, -m_Scala, m_Scala, -Range, Range)

        ' The raster position goes through the current matrices; if it falls outside the view,
        ' nothing is drawn.
        Gl.glRasterPos3d(px, py, pz)

        ' Clamps FontSize to the range of Font2D elements that Initialize fills, 1 to 12.
        FontSize = Math.Max(FontSize, 1)
        FontSize = Math.Min(FontSize, UBound(Font2D))
        Gl.glListBase(Font2D(FontSize)) 'fontsize

        C = S.ToCharArray
        glCallLists(Len(S), Gl.GL_UNSIGNED_BYTE, New String(C))

        C = Nothing

    End Sub

    ''' <summary>
    ''' Draws a bitmap with its lower-left corner at the projected model point. RotateFlip is
    ''' applied to the Bitmap passed in, so the caller's image stays flipped after the call.
    ''' </summary>
    Public Sub Draw2DBitmap(ByVal X As Double, ByVal Y As Double, ByVal Z As Double, ByRef bmp As Bitmap)

        If IsNothing(bmp) Then Exit Sub

        Dim px, py, pz As Double

        px = Riscala(X, -m_Scala, m_Scala, -Range, Range)
        py = Riscala(Y, -m_Scala, m_Scala, -Range, Range)
        pz = Riscala(Z, -m_Scala, m_Scala, -Range, Range)

        Gl.glRasterPos3d(px, py, pz)

        ' glDrawPixels takes rows bottom-up, hence the vertical flip.
        bmp.RotateFlip(RotateFlipType.RotateNoneFlipY)

        Dim bmpData As BitmapData
        Dim h, w As Integer
        w = bmp.Width
        h = bmp.Height
        ' Locked as 32bppArgb, whose bytes lie in B, G, R, A order, matching GL_BGRA_EXT.
        bmpData = bmp.LockBits(New Rectangle(0, 0, w, h), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)

        Gl.glDrawPixels(w, h, Gl.GL_BGRA_EXT, Gl.GL_UNSIGNED_BYTE, bmpData.Scan0)

        bmp.UnlockBits(bmpData)

    End Sub

    ''' <summary>
    ''' Converts the icon to a temporary bitmap, draws it and disposes it, so the flip affects only
    ''' that temporary.
    ''' </summary>
    Public Sub Draw2DBitmap(ByVal X As Double, ByVal Y As Double, ByVal Z As Double, ByRef icona As Icon)

        Dim bmp As Bitmap

        bmp = Bitmap.FromHicon(icona.Handle)
        Draw2DBitmap(X, Y, Z, bmp)

        bmp.Dispose()

    End Sub

    ''' <summary>
    ''' Estimates the model-space width of S drawn by Draw2DText, assuming 6 pixels per character
    ''' per FontSize step. It projects the model origin and a point m_Scala along each axis, and
    ''' doubles the longest on-screen length to get the pixels spanned by the full ±m_Scala range.
    ''' </summary>
    Public Function SizeText2D(ByVal S As String, Optional ByVal FontSize As Integer = 1) As Double
        Dim R2, R3, R4 As Double, P3D As Double
        Dim x1, y1, z1, x2, y2, z2, Distanza As Double

        FontSize = Math.Max(FontSize, 1)
        FontSize = Math.Min(FontSize, UBound(Font2D))

        GetPosOGL(0, 0, 0, x1, y1, z1)

        GetPosOGL(m_Scala, 0, 0, x2, y2, z2)
        Distanza = (x1 - x2) ^ 2 + (y1 - y2) ^ 2 + (z1 - z2) ^ 2
        If Distanza > 0 Then R2 = Math.Sqrt(Distanza)

        GetPosOGL(0, 0, 0, x1, y1, z1)

        GetPosOGL(0, m_Scala, 0, x2, y2, z2)
        Distanza = (x1 - x2) ^ 2 + (y1 - y2) ^ 2 + (z1 - z2) ^ 2
        If Distanza > 0 Then R3 = Math.Sqrt(Distanza)

        GetPosOGL(0, 0, 0, x1, y1, z1)

        GetPosOGL(0, 0, m_Scala, x2, y2, z2)
        Distanza = (x1 - x2) ^ 2 + (y1 - y2) ^ 2 + (z1 - z2) ^ 2
        If Distanza > 0 Then R4 = Math.Sqrt(Distanza)


        P3D = Math.Max(R4, Math.Max(R2, R3)) * 2
        ' With P3D at 400 pixels, "ABC" at FontSize 2 is 36 pixels, which is 0.9 GL units, or 18
        ' model units when m_Scala is 100.
        Distanza = Riscala(CSng(Len(S) * FontSize * 6), 0, P3D, 0, 10)

        Return Riscala(Distanza, -Range, Range, -m_Scala, m_Scala)
    End Function

#End Region

    ''' <summary>
    ''' Rebuilds the projection from the stored field of view, aspect and clip planes, then leaves
    ''' GL in modelview mode with an identity matrix, the mode the drawing methods expect.
    ''' </summary>
    Public Sub SetViewPort()

        If Me.DesignMode Then Exit Sub

        Gl.glMatrixMode(Gl.GL_PROJECTION)
        Gl.glLoadIdentity()
        Glu.gluPerspective(m_fieldOfView, m_AspectRatio, m_NearPlane, m_FarPlane)
        Gl.glMatrixMode(Gl.GL_MODELVIEW)
        Gl.glLoadIdentity()
        Gl.glFlush()


    End Sub

    ''' <summary>
    ''' GBegin and GEnd pass straight to GL; vertices between them get the model-to-GL scaling only
    ''' through Vertex3f, Vertex3d and the array forms.
    ''' </summary>
    Public Sub GBegin(ByVal Mode As GLPrimitive)
        Gl.glBegin(Mode)
    End Sub
    Public Sub GEnd()
        Gl.glEnd()
    End Sub

    Public Sub PushMatrix()
        Gl.glPushMatrix()
    End Sub
    Public Sub PopMatrix()
        Gl.glPopMatrix()
    End Sub

    ''' <summary>
    ''' Renders a fresh frame and returns the control's front buffer as a top-down 24-bit Bitmap.
    ''' </summary>
    Public Function GrabImage() As Bitmap
        Dim scanline As Integer
        Dim ht, wid As Integer
        Dim bmpData As BitmapData
        Dim BMP As Bitmap
        Dim pBits As IntPtr
        Dim DataSize As Integer
        Dim Data() As Byte
        Dim b As Boolean

        ht = Me.ClientRectangle.Height
        wid = Me.ClientRectangle.Width
        ' Format24bppRgb stores bytes as B, G, R, matching GL_BGR_EXT.
        BMP = New Bitmap(wid, ht, PixelFormat.Format24bppRgb)

        bmpData = BMP.LockBits(New Rectangle(0, 0, BMP.Width, BMP.Height), ImageLockMode.WriteOnly, PixelFormat.Format24bppRgb)
        scanline = bmpData.Stride
        pBits = bmpData.Scan0

        DataSize = scanline * bmpData.Height

        ReDim Data(DataSize - 1)


        ' The parent form is raised topmost while reading, to keep other windows from covering the
        ' pixels being read; its previous setting is then restored.
        b = ParentForm.TopMost
        ParentForm.TopMost = True

        Display()

        Gl.glReadBuffer(Gl.GL_FRONT)

        ' With GL_PACK_ALIGNMENT at its default of 4, each row is padded exactly like the bitmap's
        ' Stride, which GDI+ rounds up to a multiple of 4, so one block copy fits.
        Gl.glReadPixels(0, 0, wid, ht, Gl.GL_BGR_EXT, Gl.GL_UNSIGNED_BYTE, Data)

        ParentForm.TopMost = b

        Marshal.Copy(Data, 0, pBits, DataSize)

        BMP.UnlockBits(bmpData)
        Data = Nothing

        ' GL returns rows bottom-up, so the image is flipped vertically before it is returned.
        BMP.RotateFlip(RotateFlipType.RotateNoneFlipY)
        Return BMP

    End Function

    ''' <summary>
    ''' Reads a rectangle from the front buffer of whatever context is current on the calling
    ''' thread; Left and Bottom are window pixels counted from the lower-left corner.
    ''' </summary>
    Public Shared Function GrabRectImage(ByVal Left As Integer, ByVal Bottom As Integer, ByVal Width As Integer, ByVal Height As Integer) As Bitmap
        Dim scanline As Integer
        Dim ht, wid As Integer
        Dim bmpData As BitmapData
        Dim bmp As Bitmap
        Dim pBits As IntPtr
        Dim DataSize As Integer
        Dim Data() As Byte

        ht = Height
        wid = Width

        bmp = New Bitmap(wid, ht, PixelFormat.Format24bppRgb)

        bmpData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.WriteOnly, PixelFormat.Format24bppRgb)
        scanline = bmpData.Stride
        pBits = bmpData.Scan0
        DataSize = scanline * bmpData.Height

        ReDim Data(DataSize - 1)

        Gl.glReadBuffer(Gl.GL_FRONT)
        Gl.glReadPixels(Left, Bottom, wid, ht, Gl.GL_BGR_EXT, Gl.GL_UNSIGNED_BYTE, Data)

        Marshal.Copy(Data, 0, pBits, DataSize)

        bmp.UnlockBits(bmpData)
        Data = Nothing

        bmp.RotateFlip(RotateFlipType.RotateNoneFlipY)
        Return bmp
    End Function

    ''' <summary>
    ''' Wraps a new GLU tessellator. Register callbacks with GluTessCallBack first, then call
    ''' gluTessBeginPolygon; for each contour call gluTessBeginContour, TessVertex for each vertex
    ''' and gluTessEndContour; finish with gluTessEndPolygon.
    ''' </summary>
    Public Function gluNewTess() As myTessellator
        Dim t As New myTessellator

        t.t = Glu.gluNewTess()

        Return t
    End Function

    ''' <summary>
    ''' No per-polygon data is passed to the callbacks.
    ''' </summary>
    Public Sub gluTessBeginPolygon(ByVal tess As myTessellator)
        Glu.gluTessBeginPolygon(tess.t, IntPtr.Zero)
    End Sub

    ''' <summary>
    ''' GLU runs the tessellation and its callbacks inside gluTessEndPolygon, so the pinned vertex
    ''' arrays can be freed only after it returns.
    ''' </summary>
    Public Sub gluTessEndPolygon(ByVal tess As myTessellator)
        Glu.gluTessEndPolygon(tess.t)
        For Each h As GCHandle In TessPins
            h.Free()
        Next h
        TessPins.Clear()
    End Sub

    ''' <summary>
    ''' Passes a GLU tessellation property, such as the winding rule, through unchanged.
    ''' </summary>
    Public Sub gluTessProperty(ByVal tess As myTessellator, ByVal which As Integer, ByVal data As Double)

        Glu.gluTessProperty(tess.t, which, data)

    End Sub

    Public Sub gluTessBeginContour(ByVal tess As myTessellator)
        Glu.gluTessBeginContour(tess.t)
    End Sub

    Public Sub gluTessEndContour(ByVal tess As myTessellator)
        Glu.gluTessEndContour(tess.t)
    End Sub

    ''' <summary>
    ''' Adds the vertex c(Index), c(Index+1), c(Index+2) to the current contour. The three values
    ''' are converted to GL units inside the caller's array, so an array reused for another call
    ''' gets converted again. Returns glGetError.
    ''' </summary>
    Public Function TessVertex(ByVal tess As myTessellator, ByRef c() As Double, Optional ByVal Index As Integer = 0) As Integer
        Dim J As Integer
        For J = 0 To 2
            c(Index + J) = Riscala(c(Index + J), -m_Scala, m_Scala, -Range, Range)
        Next J

        ' The whole array is pinned, so the element address GLU keeps stays valid until
        ' gluTessEndPolygon; several vertices may share one array at different Index values.
        TessPins.Add(GCHandle.Alloc(c, GCHandleType.Pinned))
        ' The same element serves both as the location and as the data pointer that the vertex
        ' callback receives.
        gluTessVertex(tess.t, c(Index), c(Index))

        Return Gl.glGetError
    End Function

    ''' <summary>
    ''' Sets the model-space rectangle whose extent maps tessellated vertices onto texture
    ''' coordinates 0..1; it stays on until End_Texture_Bound.
    ''' </summary>
    Public Sub Texture_Bound(ByVal MinXb As Double, ByVal MinYb As Double, ByVal MaxXb As Double, ByVal MaxYb As Double)
        MinX = Riscala(MinXb, -m_Scala, m_Scala, -Range, Range)
        MinY = Riscala(MinYb, -m_Scala, m_Scala, -Range, Range)
        MaxX = Riscala(MaxXb, -m_Scala, m_Scala, -Range, Range)
        MaxY = Riscala(MaxYb, -m_Scala, m_Scala, -Range, Range)
        Bound_condition = True
    End Sub

    Public Sub End_Texture_Bound()
        Bound_condition = False
    End Sub

    ''' <summary>
    ''' Routes the tessellator's vertex, begin, end, error and combine events to this control's
    ''' handlers; the combine handler goes through the private declaration in the GLU region.
    ''' </summary>
    Public Sub GluTessCallBack(ByRef tobj As myTessellator)
        Glu.gluTessCallback(tobj.t, Glu.GLU_TESS_VERTEX, New Glu.TessVertexCallback(AddressOf gluTessVertex3dvCB))
        Glu.gluTessCallback(tobj.t, Glu.GLU_TESS_BEGIN, New Glu.TessBeginCallback(AddressOf gluTessBegin))
        Glu.gluTessCallback(tobj.t, Glu.GLU_TESS_END, New Glu.TessEndCallback(AddressOf gluTessEnd))
        Glu.gluTessCallback(tobj.t, Glu.GLU_TESS_ERROR, New Glu.TessErrorCallback(AddressOf gluTessErrorCB))
        gluTessCallback(tobj.t, Glu.GLU_TESS_COMBINE, New TessCombineCallback(AddressOf gluTessCombineCallback))
    End Sub

    ''' <summary>
    ''' Receives the data pointer given to gluTessVertex or written by the combine callback, reads
    ''' three doubles from it, and emits the vertex, which is already in GL units.
    ''' </summary>
    Private Sub gluTessVertex3dvCB(ByVal Arg As IntPtr)
        Dim vertex(3) As Double
        Dim s, t As Double

        Marshal.Copy(Arg, vertex, 0, 3)
        ' With MinX -5 and MaxX 5, a vertex at x 0 gets s 0.5; points outside the bounds give
        ' coordinates outside 0..1, which the GL_REPEAT wrap set in Add_Texture wraps.
        If Bound_condition Then
            s = Riscala(vertex(0), MinX, MaxX, 0, 1)
            t = Riscala(vertex(1), MinY, MaxY, 0, 1)
            Gl.glTexCoord2d(s, t)
        End If

        Gl.glVertex3dv(vertex)
    End Sub

    ''' <summary>
    ''' GLU chooses the primitive type, fan, strip or triangles, for each batch it emits.
    ''' </summary>
    Private Sub gluTessBegin(ByVal Arg As Integer)
        Gl.glBegin(Arg)
    End Sub

    Private Sub gluTessEnd()
        Gl.glEnd()
    End Sub

    ''' <summary>
    ''' Where edges cross, GLU asks for a new vertex at coords; its address goes back through
    ''' dataOut, and it stays pinned with the others until gluTessEndPolygon.
    ''' </summary>
    Private Sub gluTessCombineCallback(ByVal coords As IntPtr, ByVal vertexData As IntPtr, ByVal weight As IntPtr, ByVal dataOut As IntPtr)
        Dim vertex(7) As Double

        Marshal.Copy(coords, vertex, 0, 3)
        TessPins.Add(GCHandle.Alloc(vertex, GCHandleType.Pinned))

        Marshal.WriteIntPtr(dataOut, TessPins(TessPins.Count - 1).AddrOfPinnedObject)
    End Sub

    ''' <summary>
    ''' Records a name for the error; this handler does not stop the tessellation.
    ''' </summary>
    Private Sub gluTessErrorCB(ByVal errorCode As Integer)
        Select Case errorCode
            Case Glu.GLU_TESS_MISSING_BEGIN_POLYGON
                TessErr = "GLU_TESS_MISSING_BEGIN_POLYGON"
            Case Glu.GLU_TESS_MISSING_END_POLYGON
                TessErr = "GLU_TESS_MISSING_END_POLYGON"
            Case Glu.GLU_TESS_MISSING_BEGIN_CONTOUR
                TessErr = "GLU_TESS_MISSING_BEGIN_CONTOUR"
            Case Glu.GLU_TESS_MISSING_END_CONTOUR
                TessErr = "GLU_TESS_MISSING_END_CONTOUR"
            Case Glu.GLU_TESS_COORD_TOO_LARGE
                TessErr = "GLU_TESS_COORD_TOO_LARGE"
            Case Glu.GLU_TESS_NEED_COMBINE_CALLBACK
                TessErr = "GLU_TESS_NEED_COMBINE_CALLBACK"
            Case Glu.GLU_TESS_ERROR7, Glu.GLU_TESS_ERROR8
                TessErr = "errorCode >= GLU_TESS_ERROR1 And errorCode <= GLU_TESS_ERROR8"
            Case Else
                TessErr = "Unknown error"
        End Select
    End Sub

    ''' <summary>
    ''' Converts a model-space vertex to GL units and emits it.
    ''' </summary>
    Public Sub Vertex3f(ByVal X As Single, ByVal Y As Single, ByVal Z As Single)
        X = CSng(Riscala(X, -m_Scala, m_Scala, -Range, Range))
        Y = CSng(Riscala(Y, -m_Scala, m_Scala, -Range, Range))
        Z = CSng(Riscala(Z, -m_Scala, m_Scala, -Range, Range))
        Gl.glVertex3f(X, Y, Z)
    End Sub

    Public Sub Vertex3d(ByVal X As Double, ByVal Y As Double, ByVal Z As Double)
        X = Riscala(X, -m_Scala, m_Scala, -Range, Range)
        Y = Riscala(Y, -m_Scala, m_Scala, -Range, Range)
        Z = Riscala(Z, -m_Scala, m_Scala, -Range, Range)
        Gl.glVertex3d(X, Y, Z)
    End Sub

    ''' <summary>
    ''' The array is converted in place (an array passed ByVal still shares its elements), so the
    ''' caller's values are in GL units afterwards.
    ''' </summary>
    Public Sub Vertex3fv(ByVal c() As Single)
        Dim J As Integer
        For J = 0 To 2
            c(J) = CSng(Riscala(c(J), -m_Scala, m_Scala, -Range, Range))
        Next J
        Gl.glVertex3fv(c)
    End Sub

    Public Sub Vertex3dv(ByVal c() As Double)
        Dim J As Integer
        For J = 0 To 2
            c(J) = Riscala(c(J), -m_Scala, m_Scala, -Range, Range)
        Next J
        Gl.glVertex3dv(c)
    End Sub

    ''' <summary>
    ''' Normals go through the same scaling as positions, which keeps their direction and multiplies
    ''' their length by Range / m_Scala.
    ''' </summary>
    Public Sub Normal3f(ByVal X As Single, ByVal Y As Single, ByVal Z As Single)
        X = CSng(Riscala(X, -m_Scala, m_Scala, -Range, Range))
        Y = CSng(Riscala(Y, -m_Scala, m_Scala, -Range, Range))
        Z = CSng(Riscala(Z, -m_Scala, m_Scala, -Range, Range))
        Gl.glNormal3f(X, Y, Z)
    End Sub

    Public Sub Normal3d(ByVal X As Double, ByVal Y As Double, ByVal Z As Double)
        X = Riscala(X, -m_Scala, m_Scala, -Range, Range)
        Y = Riscala(Y, -m_Scala, m_Scala, -Range, Range)
        Z = Riscala(Z, -m_Scala, m_Scala, -Range, Range)
        Gl.glNormal3d(X, Y, Z)
    End Sub

    ''' <summary>
    ''' Converts the rectangle with the model-to-GL scaling and rounds it with CInt (to even on .5)
    ''' before glScissor, which measures in window pixels from the lower-left corner.
    ''' </summary>
    Public Sub GLScissor(ByVal X As Single, ByVal Y As Single, ByVal Width As Single, ByVal Height As Single)


        Dim px, py, Pwidth, Pheight As Single

        px = CSng(Riscala(X, -m_Scala, m_Scala, -Range, Range))
        py = CSng(Riscala(Y, -m_Scala, m_Scala, -Range, Range))

        Pwidth = CSng(Riscala(Width, -m_Scala, m_Scala, -Range, Range))
        Pheight = CSng(Riscala(Height, -m_Scala, m_Scala, -Range, Range))

        Gl.glScissor(CInt(px), CInt(py), CInt(Pwidth), CInt(Pheight))

    End Sub

    Public Sub TexCoord2f(ByVal S As Single, ByVal T As Single)
        Gl.glTexCoord2f(S, T)
    End Sub

    ''' <summary>
    ''' Resets the slot's state and starts compiling GL list WORLD_LIST + nrlist; every GL call up
    ''' to EndList is recorded instead of drawn. Textures already added to the slot stay attached.
    ''' </summary>
    Public Sub NewList(ByVal nrlist As Integer)

        If nrlist < 0 Or nrlist > MAX_LIST Then Exit Sub

        With Lista(nrlist)
            ' Disabled while compiling, so Display skips the slot until EndList.
            .Enabled = False
            .Visible = True

            .Phi = 0
            .Theta = 0
            .TraslX = 0
            .TraslY = 0
            .TraslZ = 0
            .enable_ColorMask = False
            .Tess_Enable = False
        End With

        Gl.glNewList(WORLD_LIST + nrlist, Gl.GL_COMPILE)
    End Sub

    ''' <summary>
    ''' Closes the list and lets Display draw the slot; an out-of-range nrlist returns without
    ''' calling glEndList.
    ''' </summary>
    Public Sub EndList(ByVal nrlist As Integer)
        If nrlist < 0 Or nrlist > MAX_LIST Then Exit Sub

        Lista(nrlist).Enabled = True
        Gl.glEndList()
    End Sub

    ''' <summary>
    ''' Clears slots nrlist to nrlist + listRange - 1, deleting their textures, and deletes the
    ''' matching GL lists; DeleteLists(5, 3) clears slots 5 to 7 and GL lists 10005 to 10007.
    ''' </summary>
    Public Sub DeleteLists(ByVal nrlist As Integer, Optional ByVal listRange As Integer = 1)

        If nrlist < 0 Or nrlist > MAX_LIST Then Exit Sub

        Dim I, X As Integer
        Dim xp As Texture_Type

        For I = 1 To Math.Min(listRange, MAX_LIST)
            X = I + nrlist - 1

            With Lista(X)
                .Enabled = False
                .Visible = False
                .ToTrasl = False

                ' Only textures that were uploaded own a GL name to delete.
                If Not IsNothing(.Tess) Then
                    For Each xp In .Tess
                        If xp.Enabled Then
                            Gl.glDeleteTextures(1, xp.gaTextures)
                        End If
                        xp.Imgdata = Nothing
                    Next xp
                    .Tess.Clear()
                End If
                .Tess_Enable = False
            End With
        Next I

        Gl.glDeleteLists(WORLD_LIST + nrlist, listRange)

    End Sub

#End Region

    ''' <summary>
    ''' Global angles in degrees; see Set_Angle.
    ''' </summary>
    Dim glbTheta, glbPhi As Single

    ''' <summary>
    ''' Records the thread that every later GL entry point compares against, and sets the default
    ''' field of view of 12.5 degrees and a view centre at the origin.
    ''' </summary>
    Private Sub CtlGL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Exit Sub

        _threadParent = Threading.Thread.CurrentThread

        m_fieldOfView = Range * 2.5   'mi dá la prespettiva.
        m_centerX = 0
        m_centerY = 0
        m_centerZ = 0


    End Sub

    ''' <summary>
    ''' Frees the GDI pen, brush and fonts used by the scale overlay.
    ''' </summary>
    Private Sub CtlGL_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed

        Lista = Nothing

        Pn.Dispose()
        Br.Dispose()
        Fn.Dispose()
        Fn2.Dispose()

    End Sub

    ''' <summary>
    ''' Per-list Phi in degrees, added to the global Phi in Display; an out-of-range nrlist reads as
    ''' 0 and ignores writes.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property Phi(ByVal nrlist As Integer) As Single
        Get
            If nrlist >= 0 And nrlist <= MAX_LIST Then Return Lista(nrlist).Phi
            Return 0
        End Get
        Set(ByVal Value As Single)
            If nrlist >= 0 And nrlist <= MAX_LIST Then Lista(nrlist).Phi = Value
        End Set
    End Property

    ''' <summary>
    ''' Default property, so ctl(5) = 30 sets list 5's Theta; range handling is as for Phi.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Default Public Property Theta(ByVal nrlist As Integer) As Single
        Get
            If nrlist >= 0 And nrlist <= MAX_LIST Then Return Lista(nrlist).Theta
            Return 0
        End Get
        Set(ByVal Value As Single)
            If nrlist >= 0 And nrlist <= MAX_LIST Then Lista(nrlist).Theta = Value
        End Set
    End Property

    ''' <summary>
    ''' View centre in model units (±m_Scala), unlike the fixed -100..100 scale of CenterOfView.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property centerX() As Double
        Get
            Return Riscala(m_centerX, -Range, Range, -m_Scala, m_Scala)
        End Get
        Set(ByVal Value As Double)
            m_centerX = Riscala(Value, -m_Scala, m_Scala, -Range, Range)
        End Set
    End Property


    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property centerY() As Double
        Get
            Return Riscala(m_centerY, -Range, Range, -m_Scala, m_Scala)
        End Get
        Set(ByVal Value As Double)
            m_centerY = Riscala(Value, -m_Scala, m_Scala, -Range, Range)
        End Set
    End Property

    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property centerZ() As Double
        Get
            Return Riscala(m_centerZ, -Range, Range, -m_Scala, m_Scala)
        End Get
        Set(ByVal Value As Double)
            m_centerZ = Riscala(Value, -m_Scala, m_Scala, -Range, Range)
        End Set
    End Property

    ''' <summary>
    ''' Turns blending on, with source factor 1 - source alpha and destination factor source colour,
    ''' or off; turning it off also removes the blending Set_Plane_Settings enables for
    ''' anti-aliasing.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property Transparency() As Boolean
        Get
            Return m_Transparency
        End Get
        Set(ByVal Value As Boolean)
            m_Transparency = Value
            ' The context is made current first because the property can be set outside a drawing
            ' pass.
            Wgl.wglMakeCurrent(m_hDC, m_hGLRC)
            If m_Transparency Then
                Gl.glEnable(Gl.GL_BLEND)
                Gl.glBlendFunc(Gl.GL_ONE_MINUS_SRC_ALPHA, Gl.GL_SRC_COLOR)
            Else
                Gl.glDisable(Gl.GL_BLEND)
            End If
        End Set
    End Property

    ''' <summary>
    ''' A hidden slot stays enabled, so its transform and textures are still set up, but glCallList
    ''' is skipped.
    ''' </summary>
    Public Property VisibleList(ByVal nrlist As Integer) As Boolean
        Get
            If nrlist >= 0 And nrlist <= MAX_LIST Then Return Lista(nrlist).Visible
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If nrlist >= 0 And nrlist <= MAX_LIST Then Lista(nrlist).Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' Lets callers make the control's context current before issuing their own GL calls, with the
    ''' same initialization, design-mode and thread checks as Display.
    ''' </summary>
    Public Sub wglMakeCurrent()
        If Inizialized = False Then Exit Sub
        If Me.DesignMode Then Exit Sub

        If _threadParent IsNot System.Threading.Thread.CurrentThread Then Exit Sub

        Wgl.wglMakeCurrent(m_hDC, m_hGLRC)
    End Sub

    ''' <summary>
    ''' Stores a per-list translation in GL units, applied after the list's rotations.
    ''' </summary>
    Public Sub Translatef(ByVal nrlist As Integer, ByVal X As Double, ByVal Y As Double, ByVal Z As Double)
        If nrlist >= 0 And nrlist <= MAX_LIST Then
            Lista(nrlist).TraslX = Riscala(X, -m_Scala, m_Scala, -Range, Range)
            Lista(nrlist).TraslY = Riscala(Y, -m_Scala, m_Scala, -Range, Range)
            Lista(nrlist).TraslZ = Riscala(Z, -m_Scala, m_Scala, -Range, Range)
            Lista(nrlist).ToTrasl = True
        End If
    End Sub

    ''' <summary>
    ''' Field of view on a 0..100 scale, mapped to 0..MAX_RANGE / Prospettiva degrees: with
    ''' Prospettiva 1, 25 gives 12.5, the value set at Load. Setting it rebuilds the projection at
    ''' once.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
    System.ComponentModel.Description("Imposta o ottiene il punto di vista, ovvero la distanza rispetto alla finestra grafica."), _
    System.ComponentModel.Browsable(False)> _
    Public Property FieldOfView() As Double
        Get
            FieldOfView = Riscala(m_fieldOfView, 0, MAX_RANGE / Prospettiva, 0, 100)
        End Get
        Set(ByVal Value As Double)
            m_fieldOfView = Riscala(Value, 0, 100, 0, MAX_RANGE / Prospettiva)
            Wgl.wglMakeCurrent(m_hDC, m_hGLRC)
            SetViewPort()
        End Set
    End Property

    ''' <summary>
    ''' Scales the camera distance in Display and the field-of-view range. Setting it does not
    ''' rebuild the projection, so the stored angle only reads differently through FieldOfView: 12.5
    ''' reads as 50 with Perspective 2.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
        System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property Perspective() As Double
        Get
            Return Prospettiva
        End Get
        Set(ByVal Value As Double)
            Prospettiva = Value
        End Set
    End Property

    ''' <summary>
    ''' Creates the two hidden child panels that DisplayScale later fills with the scale bar and the
    ''' compass.
    ''' </summary>
    Protected Overrides Sub OnCreateControl()

        If Not (Me.DesignMode) Then
            Me.SuspendLayout()

            pnl_Scale = New OpenGLL
            Me.Controls.Add(pnl_Scale)
            pnl_Scale.Visible = False

            pnl_BMParrows = New OpenGLL
            Me.Controls.Add(pnl_BMParrows)
            pnl_BMParrows.Visible = False

            Me.ResumeLayout()
        End If

        MyBase.OnCreateControl()
    End Sub

    ''' <summary>
    ''' The context is made current before the base raises Paint, so Paint handlers can issue GL
    ''' calls.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        If Not (Me.DesignMode) And (Inizialized) Then
            If _threadParent IsNot System.Threading.Thread.CurrentThread Then
                Exit Sub
            End If

            Wgl.wglMakeCurrent(m_hDC, m_hGLRC)
        End If
        MyBase.OnPaint(e)
    End Sub

    ''' <summary>
    ''' Keeps the aspect ratio and viewport matched to the new size.
    ''' </summary>
    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        If Not (Me.DesignMode) And (Inizialized) Then
            If _threadParent IsNot System.Threading.Thread.CurrentThread Then
                Exit Sub
            End If

            Wgl.wglMakeCurrent(m_hDC, m_hGLRC)
            Cambio_Dimensioni()
        End If

        MyBase.OnResize(e)
    End Sub

    ''' <summary>
    ''' At run time the base is not called, so BackColorChanged is not raised; the GL clear colour
    ''' is read from BackColor only in Set_Plane_Settings.
    ''' </summary>
    Protected Overrides Sub OnBackColorChanged(ByVal e As System.EventArgs)
        If Me.DesignMode Then
            MyBase.OnBackColorChanged(e)
        End If

    End Sub

#Region "funzioni GLU"

    ''' <summary>
    ''' Declared with ByRef Double, so passing an array element hands GLU that element's address,
    ''' for both location and data.
    ''' </summary>
    <DllImport("glu32.dll", EntryPoint:="gluTessVertex", ExactSpelling:=True), System.Security.SuppressUnmanagedCodeSecurity()> _
    Public Shared Sub gluTessVertex(<[In]()> ByVal tess As Tao.OpenGl.Glu.GLUtesselator, ByRef location As Double, ByRef data As Double)
    End Sub

    ''' <summary>
    ''' The combine callback with its pointers as they are, so the new vertex can be handed back:
    ''' Tao's own combine delegates marshal dataOut as an array.
    ''' </summary>
    Private Delegate Sub TessCombineCallback(ByVal coords As IntPtr, ByVal vertexData As IntPtr, ByVal weight As IntPtr, ByVal dataOut As IntPtr)

    ''' <summary>
    ''' Overload that takes the raw-pointer combine delegate.
    ''' </summary>
    <DllImport("glu32.dll", EntryPoint:="gluTessCallback", ExactSpelling:=True), System.Security.SuppressUnmanagedCodeSecurity()> _
    Private Shared Sub gluTessCallback(<[In]()> ByVal tess As Tao.OpenGl.Glu.GLUtesselator, ByVal which As Integer, ByVal callback As TessCombineCallback)
    End Sub

    ''' <summary>
    ''' Length and Fill are not read; the descriptor is simply replaced by a new one with every
    ''' field at its default.
    ''' </summary>
    <CLSCompliant(False)> _
    Public Shared Sub FillMemory(ByRef Destination As Tao.Platform.Windows.Gdi.PIXELFORMATDESCRIPTOR, ByVal Length As Integer, ByVal Fill As Byte)
        ' Managed, as kernel32's RtlFillMemory is Windows-only; every caller fills with 0.
        Destination = New Tao.Platform.Windows.Gdi.PIXELFORMATDESCRIPTOR
    End Sub

    ' 
    ' VB declaration for RtlFillmemory, which accepts a ref
    ' to a parm to "fill".
    ' 
    <DllImport("kernel32", EntryPoint:="RtlFillMemory", CallingConvention:=CallingConvention.StdCall), System.Security.SuppressUnmanagedCodeSecurity()> _
    <CLSCompliant(False)> _
    Friend Shared Sub RtlFillMemory(ByRef Destination As Tao.Platform.Windows.Gdi.PIXELFORMATDESCRIPTOR, ByVal Length As Integer, ByVal Fill As Byte)
    End Sub

    ''' <summary>
    ''' Fills the descriptor for format n and returns the number of formats the device context
    ''' supports, or 0 on failure.
    ''' </summary>
    <DllImport("gdi32", EntryPoint:="DescribePixelFormat")> _
    <CLSCompliant(False)> _
    Public Shared Function DescribePixelFormat(ByVal hDC As IntPtr, ByVal n As UInteger, ByVal un As UInteger, ByRef lpPixelFormatDescriptor As Tao.Platform.Windows.Gdi.PIXELFORMATDESCRIPTOR) As Integer
    End Function

#End Region

#Region "Dichiarazioni DLL"

    ''' <summary>
    ''' Declared with an IntPtr input, so locked bitmap memory can be scaled without first being
    ''' copied into an array.
    ''' </summary>
    <DllImport("glu32.dll", EntryPoint:="gluScaleImage", ExactSpelling:=True), System.Security.SuppressUnmanagedCodeSecurity()> _
    Public Shared Function gluScaleImage(ByVal format As Integer, ByVal widthIn As Integer, ByVal heightIn As Integer, ByVal typeIn As Integer, <[In]()> ByVal dataIn As IntPtr, ByVal widthOut As Integer, ByVal heightOut As Integer, ByVal typeOut As Integer, <Out()> ByVal dataOut() As Byte) As Integer
    End Function

    ''' <summary>
    ''' Declared with a String for the list codes, so text can be passed directly as the byte codes
    ''' of its characters.
    ''' </summary>
    <DllImport("opengl32.dll", EntryPoint:="glCallLists"), System.Security.SuppressUnmanagedCodeSecurity()> _
    Public Shared Sub glCallLists(ByVal n As Integer, ByVal type As Integer, ByVal lists As String)
    End Sub

#End Region

#Region "Funzioni File Immagini per texture"

    ''' <summary>
    ''' Loads a Bitmap into a texture record as 4-byte BGRA pixels sized by ScaleImg. Returns an
    ''' empty string on success, or a message otherwise. The caller's bitmap is flipped vertically
    ''' in place so that GL receives bottom-up rows.
    ''' </summary>
    Private Function FixPictureRGBA(ByRef Pic As Bitmap, ByRef Tex As Texture_Type) As String
        Dim Esito As Boolean
        Dim DimImage As Integer
        Dim Data As Imaging.BitmapData

        On Error GoTo Errore

        FixPictureRGBA = ""

        If Pic Is Nothing Then
            Exit Function
        End If

        With Tex

            .fm = Gl.GL_BGRA_EXT
            .Components = 4
            .H = Pic.Height
            .w = Pic.Width

            ' Images above 30,000,000 bytes are refused: 4000 × 2000 × 4 = 32,000,000 is too
            ' large, while 2000 × 2000 × 4 = 16,000,000 passes.
            DimImage = Math.Abs(.H * .w * .Components)

            If DimImage > 30000000 Then
                FixPictureRGBA = "FixPictureRGBA : Picture too large > " & Trim(Str(30000000)) & vbCrLf
                Exit Function
            Else
                Pic.RotateFlip(RotateFlipType.RotateNoneFlipY)
                ' Locked as 32bppArgb, with bytes in B, G, R, A order to match GL_BGRA_EXT; the
                ' lock is released as soon as ScaleImg has copied or scaled the pixels.
                Data = Pic.LockBits(New Rectangle(0, 0, .w, .H), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
                ' w and H are passed ByRef and come back as the texture size, which may have
                ' changed.
                Esito = ScaleImg(Data.Scan0, .w, .H, .fm, .Components, .Imgdata)
                Pic.UnlockBits(Data)
                Data = Nothing
                If Esito = False Then
                    FixPictureRGBA = "FixPictureRGBA : scaling imaging error" & vbCrLf
                End If
            End If
        End With

        Exit Function
' Any runtime error is turned into a message with its number and description.
Errore:
        FixPictureRGBA = "FixPictureRGBA :" & vbCrLf & "Error " & Err.Number & " = " & Err.Description & vbCrLf

    End Function

    ''' <summary>
    ''' Same size rule as the IntPtr overload below, but reads the source from the byte array Data;
    ''' when both sides already fit, Data is left as it was.
    ''' </summary>
    Private Function ScaleImg(ByRef ImgWidth As Integer, ByRef ImgHeight As Integer, ByVal ImgFormat As Integer, ByVal Components As Integer, ByRef Data() As Byte) As Boolean
        Dim maxTextureSize As Integer
        Dim ValidW, ValidH As Integer
        Dim VldH, VldW As Double
        Dim drd() As Byte

        On Error GoTo Errore

        Gl.glGetIntegerv(Gl.GL_MAX_TEXTURE_SIZE, maxTextureSize)
        Gl.glFlush()

        If maxTextureSize <= 0 Then Exit Function

        If ImgWidth <= maxTextureSize Then
            VldW = Math.Log(ImgWidth) / Math.Log(2.0)
        Else
            VldW = Math.Log(maxTextureSize) / Math.Log(2.0)
        End If

        If ImgHeight <= maxTextureSize Then
            VldH = Math.Log(ImgHeight) / Math.Log(2.0)
        Else
            VldH = Math.Log(maxTextureSize) / Math.Log(2.0)
        End If

        ValidW = VldW
        ValidH = VldH

        If VldW <> ValidW Then
            ValidW += 1
        End If

        If VldH <> ValidH Then
            ValidH += 1
        End If

        Dim vldValW As Integer
        Dim vldValH As Integer

        vldValW = Math.Pow(2, ValidW)
        vldValH = Math.Pow(2, ValidH)

        While vldValW > maxTextureSize
            vldValW = vldValW \ 2
        End While

        While vldValH > maxTextureSize
            vldValH = vldValH \ 2
        End While

        If vldValW <> ImgWidth Or vldValH <> ImgHeight Then

            ReDim drd(vldValW * vldValH * Components - 1)

            Gl.glPixelStorei(Gl.GL_UNPACK_ALIGNMENT, 1)

            If Glu.gluScaleImage(ImgFormat, ImgWidth, ImgHeight, Gl.GL_UNSIGNED_BYTE, Data, vldValW, vldValH, Gl.GL_UNSIGNED_BYTE, drd) <> 0 Then

                MsgBox("ValidateTextureSize : gluScaleImage failure")
                GoTo LblEnd
            End If

            ImgWidth = vldValW
            ImgHeight = vldValH

            ReDim Data(UBound(drd) - 1)
            Array.Copy(drd, Data, UBound(drd) - 1)

        End If

        ScaleImg = True

LblEnd:

        drd = Nothing
        Exit Function
Errore:
        GoTo LblEnd

    End Function

    ''' <summary>
    ''' Raises each side to a power of two not below it (a 300-pixel side becomes 512), then halves
    ''' it until it fits GL_MAX_TEXTURE_SIZE. Data is always filled, scaled when a size changes. Returns False
    ''' when the maximum cannot be read or gluScaleImage fails.
    ''' </summary>
    Private Function ScaleImg(ByRef ImageIn As IntPtr, ByRef ImgWidth As Integer, ByRef ImgHeight As Integer, ByVal ImgFormat As Integer, ByVal Components As Integer, ByRef Data() As Byte) As Boolean
        Dim maxTextureSize As Integer
        Dim ValidW, ValidH As Integer
        Dim VldH, VldW As Double

        On Error GoTo Errore

        ' A maximum of 0 or less makes the function return False before anything is touched.
        Gl.glGetIntegerv(Gl.GL_MAX_TEXTURE_SIZE, maxTextureSize)
        Gl.glFlush()

        If maxTextureSize <= 0 Then Exit Function

        If ImgWidth <= maxTextureSize Then
            VldW = Math.Log(ImgWidth) / Math.Log(2.0)
        Else
            VldW = Math.Log(maxTextureSize) / Math.Log(2.0)
        End If

        If ImgHeight <= maxTextureSize Then
            VldH = Math.Log(ImgHeight) / Math.Log(2.0)
        Else
            VldH = Math.Log(maxTextureSize) / Math.Log(2.0)
        End If

        ' Assigning a Double to an Integer rounds, and a result that differs from the exact
        ' logarithm is raised by one: 700 has log2 9.45, which rounds to 9 and is raised to 10,
        ' giving a side of 1024, while 256 gives exactly 8 and stays 256.
        ValidW = VldW
        ValidH = VldH

        If VldW <> ValidW Then
            ValidW += 1
        End If

        If VldH <> ValidH Then
            ValidH += 1
        End If

        Dim vldValW As Integer
        Dim vldValH As Integer

        vldValW = Math.Pow(2, ValidW)
        vldValH = Math.Pow(2, ValidH)

        While vldValW > maxTextureSize
            vldValW = vldValW \ 2
        End While

        While vldValH > maxTextureSize
            vldValH = vldValH \ 2
        End While

        ' gluScaleImage resamples into a freshly sized Data array of the new width × height ×
        ' Components bytes.
        If vldValW <> ImgWidth Or vldValH <> ImgHeight Then

            ReDim Data(vldValW * vldValH * Components - 1)

            ' Alignment 1 makes GL and GLU treat rows as tightly packed, as they are in these
            ' buffers.
            Gl.glPixelStorei(Gl.GL_UNPACK_ALIGNMENT, 1)

            If gluScaleImage(ImgFormat, ImgWidth, ImgHeight, Gl.GL_UNSIGNED_BYTE, ImageIn, vldValW, vldValH, Gl.GL_UNSIGNED_BYTE, Data) <> 0 Then

                MsgBox("ValidateTextureSize : gluScaleImage failure")
                Exit Function

            End If

            ImgWidth = vldValW
            ImgHeight = vldValH

        Else

            ' No resampling is needed: a 32-bit lock has a stride of exactly width × 4, so the
            ' rows are contiguous and one copy takes the whole image.
            ReDim Data(ImgWidth * ImgHeight * Components - 1)
            Marshal.Copy(ImageIn, Data, 0, Data.Length)

        End If

        ScaleImg = True

        Exit Function
' Errors jump to the end with the result still False.
Errore:


    End Function

#End Region

#Region "Texture"

    ''' <summary>
    ''' Uploads Pic as a GL texture and attaches it to slot nrlist, where Display binds it before
    ''' drawing the slot. No wglMakeCurrent happens here, so the context must already be current.
    ''' Returns an empty string on success, or the error text; a failed texture is still added,
    ''' disabled, with its message in Esito.
    ''' </summary>
    Public Function Add_Texture(ByVal nrlist As Integer, ByRef Pic As Bitmap, ByVal Modo As GLTexEnvParam) As String
        Dim w As Texture_Type
        Add_Texture = String.Empty

        Dim Esito As String = String.Empty

        Try
            If nrlist < 0 Or nrlist > MAX_LIST Then
                Exit Function
            End If
            With Lista(nrlist)
                ' The slot's texture list is created on first use.
                If IsNothing(.Tess) Then .Tess = New Generic.List(Of Texture_Type)()

                w = New Texture_Type()
                w.EnvParam = Modo
                Esito = FixPictureRGBA(Pic, w)

                w.Esito = Esito

                If String.IsNullOrEmpty(w.Esito) Then

                    Gl.glGenTextures(1, w.gaTextures)
                    Gl.glBindTexture(Gl.GL_TEXTURE_2D, w.gaTextures)
                    Gl.glPixelStorei(Gl.GL_UNPACK_ALIGNMENT, 1)

                    Gl.glTexParameteri(Gl.GL_TEXTURE_2D, Gl.GL_TEXTURE_WRAP_S, Gl.GL_REPEAT)
                    Gl.glTexParameteri(Gl.GL_TEXTURE_2D, Gl.GL_TEXTURE_WRAP_T, Gl.GL_REPEAT)
                    Gl.glTexParameteri(Gl.GL_TEXTURE_2D, Gl.GL_TEXTURE_MAG_FILTER, Gl.GL_LINEAR)
                    ' A minifying filter without mipmaps is needed here: the default filter uses
                    ' mipmaps, and with only level 0 uploaded the texture would be incomplete.
                    Gl.glTexParameteri(Gl.GL_TEXTURE_2D, Gl.GL_TEXTURE_MIN_FILTER, Gl.GL_NEAREST)

                    Gl.glTexEnvi(Gl.GL_TEXTURE_ENV, Gl.GL_TEXTURE_ENV_MODE, w.EnvParam)

                    ' Components 4 as the internal format gives an RGBA texture; GL copies the
                    ' pixels, so Imgdata can be dropped afterwards.
                    Gl.glTexImage2D(Gl.GL_TEXTURE_2D, 0, w.Components, w.w, w.H, 0, w.fm, Gl.GL_UNSIGNED_BYTE, w.Imgdata)

                    w.Enabled = True
                    ' Once any texture of the slot has uploaded, Display enables 2D texturing for
                    ' that slot.
                    .Tess_Enable = True
                Else
                    w.Enabled = False
                End If

                ' Failed entries are kept too, with Enabled False, so Show_Tex and DeleteLists
                ' skip them.
                .Tess.Add(w)

                w.Imgdata = Nothing

            End With
        Catch ex As System.Exception
            Esito = "Add_Texture :" & ex.Message & vbCrLf
        End Try

        Return Esito

    End Function

#End Region

#Region "Rescaling & color"

    ''' <summary>
    ''' Shades Colore by Valore in 0..1: each channel moves linearly from Perc % of itself at Valore
    ''' 0 to its full value at Valore 1. With Perc 70, a channel of 200 gives 140 at 0, 170 at 0.5
    ''' and 200 at 1. Valore and Perc are clamped first.
    ''' </summary>
    Private Function ScalaColoreRGB(ByVal Colore As Integer, ByVal Valore As Double, ByVal Perc As Double) As Integer
        Dim r, G, b As Integer
        Dim r1, G1, b1 As Double
        Dim r2, G2, b2 As Integer

        Valore = Math.Max(Valore, 0.0R)
        Valore = Math.Min(Valore, 1.0R)
        Perc = Math.Max(Perc, 0)
        Perc = Math.Min(Perc, 100)

        Scomponi_RGB(Colore, r, G, b)

        ' r1 and b1 are taken from b and r, and RGB below writes them back into the same bytes, so
        ' each channel is interpolated against itself.
        r1 = CDbl(b) * Perc / 100
        G1 = CDbl(G) * Perc / 100
        b1 = CDbl(r) * Perc / 100

        r2 = CInt(Riscala(Valore, 0, 1, r1, b))
        G2 = CInt(Riscala(Valore, 0, 1, G1, G))
        b2 = CInt(Riscala(Valore, 0, 1, b1, r))

        ' RGB leaves the top byte at 0, which does not matter when the result reaches Set_Color
        ' through Color.FromArgb, since Set_Color ignores alpha.
        Return RGB(b2, G2, r2)
    End Function

#End Region

#Region " ScaleDisplay "

    ''' <summary>
    ''' Whether Display redraws the overlay after each frame; set by the public DisplayScale.
    ''' </summary>
    Dim ScaleShown As Boolean

    ''' <summary>
    ''' Whether the bar and the compass sit at the bottom edge or the top edge.
    ''' </summary>
    Dim AllineamentoScala As ScaleAlign = ScaleAlign.bottom
    ''' <summary>
    ''' Label value for m_Scala model units on screen; the bar's label is this value times the bar's
    ''' pixels divided by the pixels that m_Scala covers.
    ''' </summary>
    Dim ScaleUnit As Double
    Dim ScaleSymbol As String = ""

    ''' <summary>
    ''' Paints the same bar and compass as DisplayScale, but straight onto the control's device
    ''' context through Gr instead of into the child panels.
    ''' </summary>
    Private Sub DisplayScale_OLD()
        Dim bmp As Bitmap
        Dim Height1, Width1, OffsY1, OffsX1, StartY1 As Integer
        Dim G As Graphics
        Dim P1 As Double
        Dim x1, y1, z1, x2, y2, z2, Distanza, maxD, p2, p3, p4 As Double
        Dim X, Y As Integer
        Dim sz As Drawing.SizeF

        On Error GoTo Errore

        GetPosOGL(0, 0, 0, x1, y1, z1)

        GetPosOGL(m_Scala, 0, 0, x2, y2, z2)
        Distanza = (x1 - x2) ^ 2 + (y1 - y2) ^ 2 + (z1 - z2) ^ 2
        If Distanza > 0 Then p2 = Math.Sqrt(Distanza)

        GetPosOGL(0, 0, 0, x1, y1, z1)

        GetPosOGL(0, m_Scala, 0, x2, y2, z2)
        Distanza = (x1 - x2) ^ 2 + (y1 - y2) ^ 2 + (z1 - z2) ^ 2
        If Distanza > 0 Then p3 = Math.Sqrt(Distanza)

        GetPosOGL(0, 0, 0, x1, y1, z1)

        GetPosOGL(0, 0, m_Scala, x2, y2, z2)
        Distanza = (x1 - x2) ^ 2 + (y1 - y2) ^ 2 + (z1 - z2) ^ 2
        If Distanza > 0 Then p4 = Math.Sqrt(Distanza)

        maxD = Math.Max(p4, Math.Max(p2, p3))

        Gr = Graphics.FromHdc(m_hDC)

        P1 = Me.ClientRectangle.Width / 5

        Distanza = Riscala(P1, 0, maxD, 0, ScaleUnit)

        Width1 = CInt(P1) + 1
        Height1 = 17

        OffsX1 = Me.ClientRectangle.Width - Width1 - 1
        OffsY1 = Me.ClientRectangle.Height - Height1 - 1
        StartY1 = Me.ClientRectangle.Height - Height1 - OffsY1

        bmp = GrabRectImage(OffsX1, StartY1, Width1, Height1)

        G = Graphics.FromImage(bmp)
        X = CInt(P1)
        Y = bmp.Height - 13

        Pn.Color = Color.Blue
        G.DrawLine(Pn, X, Y, X - CInt(P1), Y)
        G.DrawLine(Pn, X, Y - 5, X, Y + 5)
        G.DrawLine(Pn, X - CInt(P1 / 2), Y - 5, X - CInt(P1 / 2), Y + 5)
        G.DrawLine(Pn, X - CInt(P1), Y - 5, X - CInt(P1), Y + 5)

        G.DrawString(Distanza.ToString("0.0") & " " & ScaleSymbol, Fn, Br, X - CInt(P1 / 2), Y)

        Gr.DrawImage(bmp, New Point(OffsX1, OffsY1))

        G.Dispose()
        bmp.Dispose()

        Width1 = 65
        Height1 = 65

        OffsX1 = 1
        OffsY1 = Me.ClientRectangle.Height - Height1 - 1
        StartY1 = Me.ClientRectangle.Height - Height1 - OffsY1

        bmp = GrabRectImage(OffsX1, StartY1, Width1, Height1)

        G = Graphics.FromImage(bmp)
        X = 0
        Y = 0

        'Sposta il sistema di coordinante nel centro dell'immagine
        G.TranslateTransform(CSng(Width1 \ 2), CSng(Height1 \ 2))

        'Ruota il sistema di riferimento rispetto all'asse z
        G.RotateTransform(glbPhi)

        Pn.Color = Color.Red
        G.DrawLine(Pn, X, Y, X, Y - 20)
        G.DrawLine(Pn, X, Y - 20, X - 5, Y - 15)
        G.DrawLine(Pn, X, Y - 20, X + 5, Y - 15)
        sz = G.MeasureString("N", Fn2)
        G.DrawString("N", Fn2, Br, X - (sz.Width / 2), Y - 20 - sz.Height)

        Pn.Color = Color.Green
        G.DrawLine(Pn, X, Y, X + 20, Y)
        G.DrawLine(Pn, X + 20, Y, X + 12, Y - 5)
        G.DrawLine(Pn, X + 20, Y, X + 12, Y + 5)

        sz = G.MeasureString("E", Fn2)
        G.DrawString("E", Fn2, Br, X + 20, Y - (sz.Height / 2))

        G.ResetTransform()

        Gr.DrawImage(bmp, New Point(OffsX1, OffsY1))

Errore:
        If Not IsNothing(Gr) Then Gr.Dispose()
        If Not IsNothing(G) Then G.Dispose()
        If Not IsNothing(bmp) Then bmp.Dispose()

    End Sub

    ''' <summary>
    ''' Turns the overlay on or off and sets its unit, symbol and alignment; the drawing happens at
    ''' the end of the next Display.
    ''' </summary>
    Public Sub DisplayScale(ByVal ScaleShow As Boolean, ByVal ScaleU As Double, ByVal ScaleSym As String, ByVal align As ScaleAlign)
        ScaleShown = ScaleShow
        ScaleUnit = ScaleU
        ScaleSymbol = ScaleSym
        pnl_Scale.Visible = ScaleShow
        pnl_BMParrows.Visible = ScaleShow

        AllineamentoScala = align
    End Sub

    ''' <summary>
    ''' Draws the scale bar and the compass over the GL image using two child panels. Each image
    ''' starts from a read-back of the front buffer under its panel, so the drawing appears over the
    ''' scene; any exception disposes what was created and goes no further.
    ''' </summary>
    Private Sub DisplayScale()
        Dim bmp As Bitmap = Nothing, bmp2 As Bitmap = Nothing
        Dim Height1, Width1, OffsY1, OffsX1, StartY1 As Integer
        Dim G As Graphics = Nothing
        Dim P1 As Double
        Dim x1, y1, z1, x2, y2, z2, Distanza, maxD, p2, p3, p4 As Double
        Dim X, Y As Integer
        Dim sz As Drawing.SizeF

        Try
            ' Pixel length of m_Scala along each model axis under the current matrices; the
            ' longest one, maxD, fixes the ratio of pixels to units.
            GetPosOGL(0, 0, 0, x1, y1, z1)

            GetPosOGL(m_Scala, 0, 0, x2, y2, z2)
            Distanza = (x1 - x2) ^ 2 + (y1 - y2) ^ 2 + (z1 - z2) ^ 2
            If Distanza > 0 Then p2 = Math.Sqrt(Distanza)

            GetPosOGL(0, 0, 0, x1, y1, z1)

            GetPosOGL(0, m_Scala, 0, x2, y2, z2)
            Distanza = (x1 - x2) ^ 2 + (y1 - y2) ^ 2 + (z1 - z2) ^ 2
            If Distanza > 0 Then p3 = Math.Sqrt(Distanza)

            GetPosOGL(0, 0, 0, x1, y1, z1)

            GetPosOGL(0, 0, m_Scala, x2, y2, z2)
            Distanza = (x1 - x2) ^ 2 + (y1 - y2) ^ 2 + (z1 - z2) ^ 2
            If Distanza > 0 Then p4 = Math.Sqrt(Distanza)

            maxD = Math.Max(p4, Math.Max(p2, p3))

            ' The bar is one fifth of the control's width.
            P1 = Me.ClientRectangle.Width / 5

            ' A control 500 pixels wide gives a 100-pixel bar; with maxD 250 and ScaleUnit 10, the
            ' label reads 4.0.
            Distanza = Riscala(P1, 0, maxD, 0, ScaleUnit)

            Width1 = CInt(P1) + 1
            Height1 = 17

            OffsX1 = Me.ClientRectangle.Width - Width1 - 1
            ' OffsY1 places the panel from the top; StartY1 turns it into GL's bottom-based row.
            ' With a height of 400 and bottom alignment, OffsY1 is 382 and StartY1 is 1.
            OffsY1 = CInt(IIf(AllineamentoScala = ScaleAlign.bottom, Me.ClientRectangle.Height - Height1 - 1, 1))
            StartY1 = Me.ClientRectangle.Height - Height1 - OffsY1

            bmp = GrabRectImage(OffsX1, StartY1, Width1, Height1)

            G = Graphics.FromImage(bmp)
            X = CInt(P1)
            Y = bmp.Height - 13

            Pn.Color = Color.Blue
            G.DrawLine(Pn, X, Y, X - CInt(P1), Y)
            G.DrawLine(Pn, X, Y - 5, X, Y + 5)
            G.DrawLine(Pn, X - CInt(P1 / 2), Y - 5, X - CInt(P1 / 2), Y + 5)
            G.DrawLine(Pn, X - CInt(P1) + 1, Y - 5, X - CInt(P1) + 1, Y + 5)

            G.DrawString(Distanza.ToString("0.0") & " " & ScaleSymbol, Fn, Br, X - CInt(P1 / 2), Y)

            ' The panel is placed exactly over the area read back, so its background matches the
            ' scene behind it.
            pnl_Scale.Width = Width1
            pnl_Scale.Height = Height1
            pnl_Scale.Top = OffsY1
            pnl_Scale.Left = OffsX1
            pnl_Scale.Reload(bmp)
            pnl_Scale.Refresh()

            bmp.Dispose()
            G.Dispose()

            ' The compass is 65 pixels square, at the left end of the same edge as the bar.
            Width1 = 65
            Height1 = 65

            OffsX1 = 1
            OffsY1 = CInt(IIf(AllineamentoScala = ScaleAlign.bottom, Me.ClientRectangle.Height - Height1 - 1, 1))
            StartY1 = Me.ClientRectangle.Height - Height1 - OffsY1

            bmp2 = GrabRectImage(OffsX1, StartY1, Width1, Height1)

            G = Graphics.FromImage(bmp2)
            X = 0
            Y = 0

            'Sposta il sistema di coordinante nel centro dell'immagine
            G.TranslateTransform(CSng(Width1 \ 2), CSng(Height1 \ 2))

            'Ruota il sistema di riferimento rispetto all'asse z
            G.RotateTransform(glbPhi)

            ' After moving to the centre and turning by glbPhi degrees (clockwise in GDI+), red
            ' marks N along the turned up direction and green marks E along the turned right
            ' direction.
            Pn.Color = Color.Red
            G.DrawLine(Pn, X, Y, X, Y - 20)
            G.DrawLine(Pn, X, Y - 20, X - 5, Y - 15)
            G.DrawLine(Pn, X, Y - 20, X + 5, Y - 15)
            sz = G.MeasureString("N", Fn2)
            G.DrawString("N", Fn2, Br, X - (sz.Width / 2), Y - 20 - sz.Height)

            Pn.Color = Color.Green
            G.DrawLine(Pn, X, Y, X + 20, Y)
            G.DrawLine(Pn, X + 20, Y, X + 12, Y - 5)
            G.DrawLine(Pn, X + 20, Y, X + 12, Y + 5)

            sz = G.MeasureString("E", Fn2)
            G.DrawString("E", Fn2, Br, X + 20, Y - (sz.Height / 2))

            G.ResetTransform()

            pnl_BMParrows.Width = Width1
            pnl_BMParrows.Height = Height1
            pnl_BMParrows.Top = OffsY1
            pnl_BMParrows.Left = OffsX1
            pnl_BMParrows.Reload(bmp2)
            pnl_BMParrows.Refresh()

            bmp2.Dispose()
            G.Dispose()

        Catch ex As System.Exception
            ' Disposes whatever was created before the failure.
            If Not IsNothing(G) Then G.Dispose()
            If Not IsNothing(bmp) Then bmp.Dispose()
            If Not IsNothing(bmp2) Then bmp2.Dispose()
        End Try


    End Sub

#End Region

    ''' <summary>
    ''' Child panels created in OnCreateControl and shown only while the overlay is on.
    ''' </summary>
    Dim pnl_Scale As OpenGLL
    Dim pnl_BMParrows As OpenGLL

    ''' <summary>
    ''' Graphics on m_hDC, used only by DisplayScale_OLD.
    ''' </summary>
    Dim Gr As Graphics
    ''' <summary>
    ''' Drawing tools for the overlay, freed in CtlGL_Disposed; Pn's colour is changed before each
    ''' group of lines.
    ''' </summary>
    Dim Pn As New Pen(Color.Black, 0.001F)
    Dim Br As New SolidBrush(Color.Black)
    Dim Fn As New Font("Arial", 8, FontStyle.Italic)
    Dim Fn2 As New Font("Arial", 7, FontStyle.Regular)

End Class
