' Declares a Windows Forms window with a toolbar of buttons and text boxes, a property grid and
' two binding navigators. It also holds the view state for zooming, panning and dragging, a list
' of PointF vertices, and two parallel sets of sixteen Single values whose names end in _N and _O.
' The constructor first builds the controls, then creates a Matrix that it hands to a ZoomActions
' instance together with Box1, and finally creates the empty vertex list. Disposal releases the
' component container before handing over to the base Form.
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.IO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BARICENTRI
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form still releases its own resources even if
        ' disposing the component container throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed components
            ' are left alone; the Nothing check covers a form with no components in its container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These navigator items, suffixed 1, are separate controls from the unsuffixed navigator items
    ''' declared further down, so each set has its own events.
    ''' </summary>
    Friend WithEvents BindingNavigatorMoveFirstItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorPositionItem1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PropertyGrid1 As System.Windows.Forms.PropertyGrid
    Friend WithEvents SpDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuQuote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNonOMO As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnOMO As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmbOMO As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDXF_IN As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnProfilario As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtAngolo As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnRiflettiV As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRiflettiO As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRuotaA As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRuotaO As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuGriglia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtPasso As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btninfo As DevComponents.WinUI.BubbleButton

    ''' <summary>
    ''' The constructor does not set _zoom or _rotation, so both start at 0 until other code assigns
    ''' them.
    ''' </summary>
    Dim _zoom As Single
    Dim _rotation As Single
    ''' <summary>
    ''' Unlike the neighbouring flags this one is Public, so code outside the form can read or
    ''' change the drag state.
    ''' </summary>
    Public _dragging As Boolean

    Dim Drawing As Boolean
    Dim Baricentro_selezionato As Boolean

    Dim _lastPos As PointF
    Dim _curPos As PointF
    Dim _Rectangle As Rectangle
    Private _ZoomActions As ZoomActions

    ''' <summary>
    ''' Only _Tranform is created in the constructor; _Tranform2 stays Nothing until some other code
    ''' assigns it.
    ''' </summary>
    Private _Tranform As Matrix
    Private _Tranform2 As Matrix

    ''' <summary>
    ''' Nothing here initialises these four bounds, so all of them start at 0.
    ''' </summary>
    Dim MaxXs As Single
    Dim MinXs As Single
    Dim MaxYs As Single
    Dim MinYs As Single
    ''' <summary>
    ''' StartPoint is Public while EndPoint is not, so outside code can reach only the first of the
    ''' pair.
    ''' </summary>
    Public StartPoint As System.Drawing.Point
    Dim EndPoint As System.Drawing.Point
    ''' <summary>
    ''' The outline being drawn, in section coordinates (Y up); the constructor creates it.
    ''' </summary>
    Dim curvePoints As List(Of PointF) 'Dichiaro una lista generica su punti di tipo PointF
    Dim Vertice_selezionato As PointF
    Dim n_vertice As Integer
    ''' <summary>
    ''' There are sixteen Single fields with the suffix _N, and the sixteen _O fields below mirror
    ''' them name for name, so each quantity has one slot per suffix.
    ''' </summary>
    Dim A_N As Single
    Dim Xg_N As Single
    Dim Yg_N As Single
    Dim Sx_N As Single
    Dim Sy_N As Single
    Dim Ixg_N As Single
    Dim Iyg_N As Single
    Dim IxyG_N As Single
    Dim Ix_N As Single
    Dim Iy_N As Single
    Dim Ixy_N As Single
    Dim Iu_N As Single
    Dim Iv_N As Single
    Dim Teta_N As Single
    Dim Ru_N As Single
    Dim Rv_N As Single
    Dim A_O As Single
    Dim Xg_O As Single
    Dim Yg_O As Single
    Dim Sx_O As Single
    Dim Sy_O As Single
    Dim Ixg_O As Single
    Dim Iyg_O As Single
    Dim IxyG_O As Single
    Dim Ix_O As Single
    Dim Iy_O As Single
    Dim Ixy_O As Single
    Dim Iu_O As Single
    Dim Iv_O As Single
    Dim Teta_O As Single
    Dim Ru_O As Single
    Dim Rv_O As Single
    Dim E_omo As Single
    ''' <summary>
    ''' These pan and pointer values are Double while the fields above are Single, so storing one in
    ''' the other needs an explicit narrowing conversion under strict typing.
    ''' </summary>
    Dim Pnt1X As Double
    Dim Pnt1Y As Double
    Dim PanX As Double
    Dim PanY As Double
    Dim xxd As Double
    Dim yyd As Double
    Dim scala As Single
    Dim mouseCurrentPoisiton As Point

    Dim GRD_lim As Integer
    Dim posTrac As Integer
    ''' <summary>
    ''' FileInfo comes from the System.IO import, and this field stays Nothing until it is assigned.
    ''' </summary>
    Dim theSourceFile As FileInfo

    ''' <summary>
    ''' InitializeComponent runs first, so Box1 and the other WithEvents fields hold whatever it
    ''' assigns before any of them is passed on.
    ''' </summary>
    Sub New()

        InitializeComponent()
        _Tranform = New Matrix
        ' The same Matrix object stored in _Tranform is passed here, so the form and ZoomActions
        ' refer to one instance and not two separate ones.
        _ZoomActions = New ZoomActions(Box1, _Tranform)
        ' The factor is assigned before the constructor returns, so it is already in place when
        ' the form is first shown.
        _ZoomActions.Fattore_di_zoom = 1.1
        ' Because the list is created here, curvePoints is empty rather than Nothing from the
        ' moment the form exists, and later Add calls or Count checks need no null guard.
        curvePoints = New List(Of PointF)

    End Sub
End Class
