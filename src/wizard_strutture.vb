' Partial Windows Forms wizard class holding the designer-declared controls and the form's
' disposal logic. It declares a four-page tab control plus labels, text boxes, picture boxes, an
' image list and a button, all of them wired with WithEvents. On every new instance, field
' initializers deserialize two archives through SerializableData.Load, using the DataFilename of
' the default Form_calcestruzzi and Form_profili forms. These loads run inside the constructor
' before InitializeComponent, so both archives already exist before any control is created.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class wizard_strutture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The two archive loads in the field initializers run in this constructor before
    ''' InitializeComponent, so an exception from either load ends construction before any control
    ''' is built; the control fields stay Nothing until InitializeComponent assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The disposing flag is True only on an explicit Dispose call, so managed components
            ' are released then and not during finalization; components may be Nothing if nothing
            ' was ever added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form still releases its handle and controls even if
            ' components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the partial class bind to these controls;
    ''' assigning a new instance to one of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents Label40 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label51 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label55 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents Label56 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents Label58 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents Label66 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents Label69 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents Label71 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents Label73 As Label
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents Label74 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents Label80 As Label
    Friend WithEvents Label81 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents TextBox21 As TextBox
    Friend WithEvents Label84 As Label
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents Label85 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents TextBox23 As TextBox
    Friend WithEvents Label89 As Label
    Friend WithEvents TextBox24 As TextBox
    Friend WithEvents Label90 As Label
    Friend WithEvents Label91 As Label
    Friend WithEvents TextBox25 As TextBox
    Friend WithEvents Label92 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents Label94 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents Label97 As Label
    Friend WithEvents Label98 As Label
    Friend WithEvents Label99 As Label
    Friend WithEvents TextBox26 As TextBox
    Friend WithEvents TextBox27 As TextBox
    Friend WithEvents Label100 As Label
    Friend WithEvents Label101 As Label
    Friend WithEvents Label102 As Label
    Friend WithEvents TextBox28 As TextBox
    Friend WithEvents TextBox29 As TextBox
    Friend WithEvents Label103 As Label
    Friend WithEvents Label104 As Label
    Friend WithEvents TextBox30 As TextBox
    Friend WithEvents Label105 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents TextBox31 As TextBox
    Friend WithEvents TextBox32 As TextBox
    Friend WithEvents TextBox33 As TextBox
    Friend WithEvents Label107 As Label
    Friend WithEvents TextBox34 As TextBox
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents btnEsci As Button

    ''' <summary>
    ''' CType converts the Object returned by Load to CLSBook, so data of another type raises
    ''' InvalidCastException, while a Nothing result passes through as Nothing and fails only later,
    ''' when a member of the archive is used.
    ''' </summary>
    Dim CLSBook As CLSBook = CType(SerializableData.Load(My.Forms.Form_calcestruzzi.DataFilename, GetType(CLSBook)), CLSBook)

    ''' <summary>
    ''' Loaded the same way as the concrete archive, but from the file named by Form_profili and
    ''' cast to STEEL2Book, with the same behaviour on mismatched or Nothing data.
    ''' </summary>
    Dim STEEL2Book As STEEL2Book = CType(SerializableData.Load(My.Forms.Form_profili.DataFilename, GetType(STEEL2Book)), STEEL2Book)
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so comparisons and concatenations made before
    ''' any material is chosen work without a null check.
    ''' </summary>
    Dim Tipo_materiale As String = ""
    ''' <summary>
    ''' The material family (RdbCLS, RdbACCIAIO or RdbLEGNO) whose archive ComboMateriale lists.
    ''' </summary>
    Dim Famiglia_listata As RadioButton
End Class
