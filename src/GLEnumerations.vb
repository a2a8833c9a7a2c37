#Region "Program Definitions"
#Region "Primitives"

''' <summary>
''' Values are the OpenGL primitive constants, so a member can be cast to Integer and passed
''' straight to Gl.glBegin. Declaration order does not matter.
''' </summary>
<CLSCompliant(True)> _
Public Enum GLPrimitive As Integer
    ''' <summary>
    ''' Treats each vertex as a single point.
    ''' </summary>
    Points = &H0
    ''' <summary>
    ''' Treats each pair of vertices as an independent line segment.
    ''' </summary>
    Lines = &H1
    ''' <summary>
    ''' Treats all the vertices as the vertices of a single closed polygo.
    ''' </summary>
    Polygon = &H9
    ''' <summary>
    ''' Treats each triple of vertices as an independent triangle.
    ''' </summary>
    Triangles = &H4
    ''' <summary>
    ''' Treats each group of four vertices as an independent quadrilateral.
    ''' </summary>
    Quads = &H7
    ''' <summary>
    ''' Draws a connected group of line segments from the first vertex to the last.
    ''' </summary>
    LineStrip = &H3
    ''' <summary>
    ''' Draws a connected group of line segments from the first vertex to the last, plus a segment from the last vertex to the first.
    ''' </summary>
    LineLoop = &H2
    ''' <summary>
    ''' Draws a connected group of triangles.
    ''' </summary>
    TriangleStrip = &H5
    ''' <summary>
    ''' Draws a connected group of triangles.
    ''' </summary>
    TriangleFan = &H6
    ''' <summary>
    ''' Draws a connected group of quadrilaterals.
    ''' </summary>
    QuadStrip = &H8
End Enum

#End Region
#Region "OpenGL Parameters"
#Region "Lighting Properties"

''' <summary>
''' Specifies the quality of OpenGL graphics functions
''' </summary>
<CLSCompliant(True)> _
Public Enum GLQuality As Integer
    ''' <summary>
    ''' Fastest possible rendering.
    ''' </summary>
    Fastest = &H1101
    ''' <summary>
    ''' Highest quality rendering.
    ''' </summary>
    Nicest = &H1102
    ''' <summary>
    ''' Don't care op setting.
    ''' </summary>
    DontCare = &H1100
End Enum

''' <summary>
''' Bit values for Gl.glClear. They do not overlap, so they can be combined with Or: Color Or
''' Depth = &amp;H4100.
''' </summary>
<CLSCompliant(True)> _
Public Enum GLBuffers As Integer
    Color = &H4000
    Depth = &H100
    Accum = &H200
    Stencil = &H400
End Enum

#End Region
#Region "Textures"

''' <summary>
''' Specifies the texture type.
''' </summary>
<CLSCompliant(True)> _
Public Enum GLTexture As Integer
    ''' <summary>
    ''' Binds as 1D texture.
    ''' </summary>
    Texture1D = &HDE0
    ''' <summary>
    ''' Binds as 2D texture.
    ''' </summary>
    Texture2D = &HDE1
End Enum

''' <summary>
''' Specifies the texture environment parameter.
''' </summary>
<CLSCompliant(True)> _
Public Enum GLTexEnvPName As Integer
    ''' <summary>
    ''' The texture environment mode
    ''' </summary>
    TextureEnvMode = &H2200
End Enum

''' <summary>
''' Specifies the texture environment parameter value.
''' </summary>
<CLSCompliant(True)> _
Public Enum GLTexEnvParam As Integer
    Modulate = &H2100                       '//Default Mode.
    Decal = &H2101
    ''' <summary>
    ''' Blend shares &amp;HBE2 with GLOption.Blend, as the same OpenGL constant serves both
    ''' uses.
    ''' </summary>
    Blend = &HBE2
    Replace = &H1E01
End Enum

''' <summary>
''' Specifies the tex evn target.
''' </summary>
<CLSCompliant(True)> _
Public Enum GLTexEnvTarget As Integer
    ''' <summary>
    ''' Specifies a texture environment.
    ''' </summary>
    TextureEnv = &H2300
End Enum

''' <summary>
''' Specifies a texture parameter.
''' </summary>
<CLSCompliant(True)> _
Public Enum GLTexParamPName As Integer
    ''' <summary>
    ''' The minification filter.
    ''' </summary>
    TextureMinFilter = &H2801
    ''' <summary>
    ''' The magnification filter.
    ''' </summary>
    TextureMagFilter = &H2800
    ''' <summary>
    ''' The wrap mode in the S direction.
    ''' </summary>
    TextureWrapS = &H2802
    ''' <summary>
    ''' The wrap mode in the T direction.
    ''' </summary>
    TextureWrapT = &H2803
    ''' <summary>
    ''' The border color.
    ''' </summary>
    TextureBorderColor = &H1004
    ''' <summary>
    ''' The texture priority.
    ''' </summary>
    TexturePriority = &H8066
End Enum

#End Region
#Region "OpenGL Options"

''' <summary>
''' Capabilities for Gl.glEnable and Gl.glDisable. Each value is the matching OpenGL constant.
''' </summary>
<CLSCompliant(True)> _
Public Enum GLOption As Integer
    AlphaTest = &HBC0
    AutoNormal = &HD80
    Blend = &HBE2
    ''' <summary>
    ''' Clip planes are consecutive, so plane n is ClipPlane0 + n.
    ''' </summary>
    ClipPlane0 = &H3000
    ClipPlane1 = &H3001
    ClipPlane2 = &H3002
    ClipPlane3 = &H3003
    ClipPlane4 = &H3004
    ClipPlane5 = &H3005
    ColorLogicOp = &HBF2
    ColorMaterial = &HB57
    CullFace = &HB44
    DepthTest = &HB71
    Dither = &HBD0
    Fog = &HB60
    IndexLogicOp = &HBF1
    ''' <summary>
    ''' Light0 to Light7 are consecutive, so light n is Light0 + n. Light0 has the same number
    ''' as GLBuffers.Color; only the enum type tells them apart.
    ''' </summary>
    Light0 = &H4000
    Light1 = &H4001
    Light2 = &H4002
    Light3 = &H4003
    Light4 = &H4004
    Light5 = &H4005
    Light6 = &H4006
    Light7 = &H4007
    Lighting = &HB50
    LineSmooth = &HB20
    LineStipple = &HB24
    ''' <summary>
    ''' LogicOp and IndexLogicOp share &amp;HBF1, so both names switch the same capability.
    ''' </summary>
    LogicOp = &HBF1
    PolygonOffsetFill = &H8037
    PolygonOffsetLine = &H2A02
    PolygonOffsetPoint = &H2A01
    PolygonSmooth = &HB41
    PolygonStipple = &HB42
    PointSmooth = &HB10
    ScissorTest = &HC11
    StencilTest = &HB90
    Texture1D = &HDE0
    Texture2D = &HDE1
    TextureGenQ = &HC63
    TextureGenR = &HC62
    TextureGenS = &HC60
    TextureGenT = &HC61
    Map1Color4 = &HD90
    Map1Index = &HD91
    Map1Normal = &HD92
    Map1TextureCoord1 = &HD93
    Map1TextureCoord2 = &HD94
    Map1TextureCoord3 = &HD95
    Map1TextureCoord4 = &HD96
    Map1Vertex3 = &HD97
    Map1Vertex4 = &HD98
    Map2Color4 = &HDB0
    Map2Index = &HDB1
    Map2Normal = &HDB2
    Map2TextureCoord1 = &HDB3
    Map2TextureCoord2 = &HDB4
    Map2TextureCoord3 = &HDB5
    Map2TextureCoord4 = &HDB6
    Map2Vertex3 = &HDB7
    Map2Vertex4 = &HDB8
    ''' <summary>
    ''' Rescales normals to unit length after the modelview transform, which keeps lighting
    ''' correct when the model is scaled.
    ''' </summary>
    Normalize = &HBA1
End Enum

#End Region
#Region "Transformation Mode"

''' <summary>
''' Argument of Gl.glMatrixMode. Later transforms apply to whichever stack was last selected.
''' </summary>
<CLSCompliant(True)> _
Public Enum GLMatrixMode As Integer
    Projection = &H1701
    ModelView = &H1700
    Texture = &H1702
End Enum

#End Region
#Region "Caps"
#Region "Shade Model"

<CLSCompliant(True)> _
Public Enum GLShadeModel As Integer
    Smooth = &H1D01
    Flat = &H1D00
End Enum

#End Region
#Region "Polygons"

''' <summary>
''' Fill modes for Gl.glPolygonMode, used together with a face from GLPolygonFaces.
''' </summary>
<CLSCompliant(True)> _
Public Enum GLPolygonMode As Integer
    Point = &H1B00
    Line = &H1B01
    Fill = &H1B02
End Enum

<CLSCompliant(True)> _
Public Enum GLPolygonFaces As Integer
    Front = &H404
    Back = &H405
    FrontAndBack = &H408
End Enum

#End Region
#Region "Command Mode"

''' <summary>
''' Modes for Gl.glNewList. Execute is &amp;H1301, compile-and-execute: the commands run as they
''' are recorded.
''' </summary>
<CLSCompliant(True)> _
Public Enum GLCompileMode As Integer
    Compile = &H1300
    Execute = &H1301
End Enum
#End Region
#Region "Hints"

''' <summary>
''' Targets for Gl.glHint. Each is paired with a GLQuality value.
''' </summary>
<CLSCompliant(True)> _
Public Enum GLHint As Integer
    PointSmooth = &HC51
    LineSmooth = &HC52
    PolygonSmooth = &HC53
    Fog = &HC54
    PerspectiveCorrection = &HC50
End Enum

#End Region
#Region "Alpha"

''' <summary>
''' Comparison functions for Gl.glAlphaFunc. Never and Always ignore the reference value.
''' </summary>
<CLSCompliant(True)> _
Public Enum GLAlphaFunc As Integer
    Never = &H200
    Less = &H201
    Equal = &H202
    LessOrEqual = &H203
    Greater = &H204
    NotEqual = &H205
    GreaterOrEqual = &H206
    Always = &H207
End Enum

#End Region
#End Region
#End Region
#End Region
