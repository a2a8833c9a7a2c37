' Declares the main drawing window: the controls that form the workspace (split containers, two
' picture boxes, toolstrips of commands, a status strip, tree views on tabs, a trackbar and a
' timer) and the state that event handlers share. Two public lists hold the plan's rooms and
' furniture, while private fields keep view state such as transform matrices, drawing bounds, the
' mouse positions and the selection flags. The constructor must call InitializeComponent before
' building the ZoomActions helper, because Box1 is declared without New and would otherwise be
' passed as Nothing.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Image
Imports System.Drawing.Bitmap


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ArchiLAB
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True) and only if
            ' it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call disposes the form's child controls and window handle, so it must run
            ' on every path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields; assigning a new control to a field
    ''' moves the handlers to it automatically.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents Box1 As System.Windows.Forms.PictureBox
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSalva As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnApri As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDXF_IN As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPan As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnZoomTutto As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnRiflettiV As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRiflettiO As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRuotaA As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRuotaO As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnuNumeraVertici As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnRighello As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AntialiasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGriglia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSelArredo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Comando As System.Windows.Forms.ToolStrip
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblTotaleAmbienti As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmbOMO As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtAngolo As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtPasso As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblMsg As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Sommario_AMBIENTI As System.Windows.Forms.TreeView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Sommario_ARREDI As System.Windows.Forms.TreeView
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Box2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblAmbienti As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnEsci As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSelVano As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSalvaAmbiente As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnSchede As System.Windows.Forms.ToolStripButton
    Friend WithEvents Sommario_schede As System.Windows.Forms.TreeView
    Friend WithEvents btnIngombro As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnFinestre As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPoligono As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCancella As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnPorte As System.Windows.Forms.ToolStripButton
    Friend WithEvents BTNdxfOUT As System.Windows.Forms.ToolStripButton


    ''' <summary>
    ''' Both lists start empty, so the handlers can enumerate and clear them before anything is drawn.
    ''' </summary>
    Public SCHEMA As New List(Of PoliVANO)
    ''' <summary>
    ''' Initializers on these fields run before the constructor body, so both lists exist before
    ''' InitializeComponent runs.
    ''' </summary>
    Public ARREDAMENTO As New List(Of PoliARREDO)


    ''' <summary>
    ''' These Singles start at 0 until a handler sets them.
    ''' </summary>
    Private _zoom As Single
    Private _rotation As Single
    ''' <summary>
    ''' Public, so code outside the form can read or set the dragging state; it starts False.
    ''' </summary>
    Public _dragging As Boolean

    ''' <summary>
    ''' All these mode and selection flags start False, so no drawing or selection is active when
    ''' the form opens.
    ''' </summary>
    Dim Drawing As Boolean
    Dim Arredo_selezionato As Boolean
    Dim Vano_selezionato As Boolean
    Dim Baricentro_selezionato As Boolean
    Dim Infisso_selezionato As Boolean

    ''' <summary>
    ''' PointF and Rectangle are value types, so these start at the origin or empty; the constructor
    ''' replaces _Rectangle with the initial zoom-all area.
    ''' </summary>
    Dim _lastPos As PointF
    Dim _curPos As PointF
    Dim _Rectangle As Rectangle
    Dim _Rectangle2 As Rectangle
    Dim _ZoomActions As ZoomActions
    Dim _ZoomActions2 As ZoomActions
    Dim _ZoomActions3 As ZoomActions
    ''' <summary>
    ''' Only _Tranform is created here, as an identity matrix shared with _ZoomActions; the other
    ''' two matrices stay Nothing until assigned, so using them first would raise a
    ''' NullReferenceException.
    ''' </summary>
    Dim _Tranform As New System.Drawing.Drawing2D.Matrix
    Dim _Tranform2 As System.Drawing.Drawing2D.Matrix
    Dim _Tranform3 As System.Drawing.Drawing2D.Matrix
    ''' <summary>
    ''' Bounds start at 0, so any extent built from them includes the origin until they are
    ''' overwritten.
    ''' </summary>
    Dim MaxXs As Single
    Dim MinXs As Single
    Dim MaxYs As Single
    Dim MinYs As Single
    Dim MaxXs2 As Single
    Dim MinXs2 As Single
    Dim MaxYs2 As Single
    Dim MinYs2 As Single
    ''' <summary>
    ''' Public so callers outside the form can read or set the point where an operation begins.
    ''' </summary>
    Public StartPoint As Point
    Dim EndPoint As Point

    ''' <summary>
    ''' Starts empty; points added during drawing accumulate here until the list is cleared.
    ''' </summary>
    Dim curvePoints As New List(Of PointF)

    ''' <summary>
    ''' Pairs with n_vertice, which starts at 0 and so refers to the first element until a handler
    ''' changes it.
    ''' </summary>
    Dim Vertice_selezionato As PointF
    Dim n_vertice As Integer
    Dim Pnt1X As Double
    Dim Pnt1Y As Double
    Dim PanX As Double
    Dim PanY As Double
    ''' <summary>
    ''' xxd and yyd are both Double, declared on one line.
    ''' </summary>
    Dim xxd, yyd As Double
    Dim scala As Single
    Dim NomeArredo As String
    Dim NomeVano As String
    ''' <summary>
    ''' Both preview objects are Nothing until assigned, so code drawing a preview must check for
    ''' Nothing first.
    ''' </summary>
    Dim Arredo_preview As PoliARREDO
    Dim Vano_preview As PoliVANO
    Public punto_base As PointF
    ''' <summary>
    ''' Public Singles starting at 0; like the linked vertices and distanza_infisso below, they are
    ''' exposed for code outside the form.
    ''' </summary>
    Public angolo_lato, spessore_lato As Single
    ''' <summary>
    ''' References start as Nothing, so no vertex is linked until one is assigned.
    ''' </summary>
    Public vertice_collegato1 As Vertice
    Public vertice_collegato2 As Vertice
    Public distanza_infisso As Single


    Private mouseCurrentPoisiton As PointF

    ''' <summary>
    ''' No process is started here; the field stays Nothing until assigned.
    ''' </summary>
    Dim myProcess As Process
    Dim GRD_lim As Integer
    Dim PClick As PointF
    ''' <summary>
    ''' Nothing until a file is chosen, so code reading it must assign it first.
    ''' </summary>
    Dim theSourceFile As FileInfo
    Dim posTrac As Integer

    ''' <summary>
    ''' The parameterless constructor is the only one declared, so every instance goes through this
    ''' setup.
    ''' </summary>
    Sub New()

        InitializeComponent()
        ' As in the other drawing windows, zoom and pan change _Tranform through _ZoomActions.
        _ZoomActions = New ZoomActions(Box1, _Tranform)
        ' The zoom factor is set once on this helper right after creation, so every zoom step it
        ' performs uses the same value.
        _ZoomActions.Fattore_di_zoom = 1.1
        ' Until rooms are drawn, zoom all shows a 10 m square.
        _Rectangle = ZoomActions.Rettangolo_disegno(0, 0, 1000, 1000)

    End Sub
End Class
