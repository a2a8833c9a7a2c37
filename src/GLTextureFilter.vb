Imports Tao.OpenGl

''' <summary>
''' Serves for the OpenGl textures handling
''' </summary>
<CLSCompliant(True)> Public Enum GLTextureFilter
    ''' <summary>
    ''' Values equal the GL constants, so casting passes them straight to OpenGL.
    ''' </summary>
    Nearest = Gl.GL_NEAREST
    Linear = Gl.GL_LINEAR
    ''' <summary>
    ''' Mipmap modes are valid only as minification filters.
    ''' </summary>
    NearestMipmapNearest = Gl.GL_NEAREST_MIPMAP_NEAREST
    LinearMipmapNearest = Gl.GL_LINEAR_MIPMAP_NEAREST
    NearestMipmapLinear = Gl.GL_NEAREST_MIPMAP_LINEAR
    LinearMipmapLinear = Gl.GL_LINEAR_MIPMAP_LINEAR
End Enum
