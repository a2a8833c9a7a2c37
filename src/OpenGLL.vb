' Shows a caller-supplied picture in a WinForms Panel: Reload keeps a private copy of a Bitmap,
' OnPaint stretches that copy over the whole control, and Dispose frees it. Background painting is
' skipped and double buffering is turned on, so each repaint draws only the image. In design mode
' no bitmap is stored or drawn.
#Region " Imports "

Imports System
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.Windows.Forms.PaintEventArgs
Imports Tao.OpenGl.Gl
Imports Tao.OpenGl.Glu
Imports Tao.Platform.Windows.RenderingContext
Imports Tao.Platform.Windows.Device
#End Region

Class OpenGLL
    Inherits Panel

#Region " Private Fields "
    ' ########## PRIVATE FIELDS #########################################################################################

    Private BMP As Bitmap

#End Region

    '#################################################################################################################################
    '################ Initialization #################################################################################################
    '#################################################################################################################################

    Public Sub New()

    End Sub

    '#################################################################################################################################
    '################ Sub/Function #################################################################################################
    '#################################################################################################################################

    Protected Overrides Sub OnCreateControl()
        ' Set correct form style, then let base create Control


        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.ResizeRedraw Or
                 ControlStyles.Selectable Or ControlStyles.SupportsTransparentBackColor Or
                 ControlStyles.UserMouse Or
                 ControlStyles.EnableNotifyMessage Or
                 ControlStyles.DoubleBuffer Or ControlStyles.OptimizedDoubleBuffer, True)
        ' SetStyle only records the flags and UpdateStyles applies them; both run before the base
        ' call so the control is created with them in force.
        UpdateStyles()

        MyBase.OnCreateControl()

    End Sub


    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        ' BMP stays Nothing until the first Reload, and in design mode it is never set, so there
        ' is nothing to free in those cases.
        If Not Me.DesignMode AndAlso Not IsNothing(BMP) Then
            BMP.Dispose()
        End If

        MyBase.Dispose(disposing)

    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        If Not Me.DesignMode And Not IsNothing(BMP) Then
            ' Drawing to Width and Height scales the image to the panel without keeping its aspect
            ' ratio: a 200x100 bitmap in a 400x300 panel is drawn at 400x300.
            e.Graphics.DrawImage(BMP, 0, 0, Me.Width, Me.Height)
        End If
        MyBase.OnPaint(e)
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        ' Ignore this event
    End Sub

    Public Sub Reload(ByVal map As Bitmap)
        If Me.DesignMode = False Then
            If Not IsNothing(BMP) Then
                BMP.Dispose()
            End If

            ' New Bitmap(map) copies the image, so the caller may dispose map afterwards. The old
            ' copy is disposed first, so only one copy is ever held, and the new one shows on the
            ' next paint.
            BMP = New Bitmap(map)
        End If
    End Sub

End Class
