' Holds the designer-side half of a partial Windows Forms class, declaring each control the form
' shows: numeric up-downs and labels, five aroma text boxes with paired A1–A5 VG/PG up-downs,
' PowerPacks rectangle shapes, tool strip buttons, file and print dialogs, and a status strip. The
' constructor runs InitializeComponent, and Dispose tears the component container down before the
' base form. The two Boolean fields at the end are private state that every part of the partial
' class shares.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class michani
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run first, because until it does every WithEvents field below is
    ''' still Nothing and any code that touches a control would throw.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base form is always disposed, even if disposing the
        ' component container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed components
            ' must not be touched then. The Nothing check covers a form whose container was never
            ' assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call releases the window handle and disposes the child controls, so it must
            ' run on both paths.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers in other parts of this partial class attach through Handles
    ''' clauses. Friend makes the controls reachable from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents nudVGprocentPozadovano As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPGprocentPozadovano As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblProcentBaze As System.Windows.Forms.Label
    Friend WithEvents lblKapekBaze As System.Windows.Forms.Label
    Friend WithEvents lblMnozstviBaze As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' PowerPacks shapes are drawn only inside a ShapeContainer, not placed directly on the form
    ''' like ordinary controls.
    ''' </summary>
    Friend WithEvents r11 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents r14 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents r13 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents r1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents r2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents r3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents r4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents r5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents r6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents r7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents r8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents r9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents r10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txbkomentar As System.Windows.Forms.TextBox
    Friend WithEvents nacistRecept As System.Windows.Forms.ToolStripButton
    Friend WithEvents save As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Each dialog stays inert until shown, and each file dialog returns the chosen path through
    ''' its FileName property.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' PrintDialog and PrintPreviewDialog only act on a PrintDocument once their Document property
    ''' is set to it. Output is drawn in PrintDocument's PrintPage event.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents tisk As System.Windows.Forms.ToolStripButton
    Friend WithEvents nahledTisku As System.Windows.Forms.ToolStripButton
    Friend WithEvents txbJmeno As System.Windows.Forms.TextBox
    Friend WithEvents txbAroma5 As System.Windows.Forms.TextBox
    Friend WithEvents txbAroma4 As System.Windows.Forms.TextBox
    Friend WithEvents txbAroma3 As System.Windows.Forms.TextBox
    Friend WithEvents txbAroma2 As System.Windows.Forms.TextBox
    Friend WithEvents txbAroma1 As System.Windows.Forms.TextBox
    Friend WithEvents ulozitObrazek As System.Windows.Forms.ToolStripButton
    Friend WithEvents uploadRec As System.Windows.Forms.ToolStripButton
    Friend WithEvents stahnoutrecept As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblVGa As System.Windows.Forms.Label
    Friend WithEvents lblJmenoA As System.Windows.Forms.Label
    Friend WithEvents lblPGa As System.Windows.Forms.Label
    ''' <summary>
    ''' The A1–A5 VG and PG up-downs pair by number with txbAroma1–txbAroma5. Renaming one side
    ''' breaks that correspondence for any handler that relies on it.
    ''' </summary>
    Friend WithEvents A5VG As System.Windows.Forms.NumericUpDown
    Friend WithEvents A4VG As System.Windows.Forms.NumericUpDown
    Friend WithEvents A3VG As System.Windows.Forms.NumericUpDown
    Friend WithEvents A2VG As System.Windows.Forms.NumericUpDown
    Friend WithEvents A5PG As System.Windows.Forms.NumericUpDown
    Friend WithEvents A4PG As System.Windows.Forms.NumericUpDown
    Friend WithEvents A3PG As System.Windows.Forms.NumericUpDown
    Friend WithEvents A2PG As System.Windows.Forms.NumericUpDown
    Friend WithEvents A1VG As System.Windows.Forms.NumericUpDown
    Friend WithEvents A1PG As System.Windows.Forms.NumericUpDown
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblstatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    ''' <summary>
    ''' The identifier contains non-ASCII letters, which VB allows, so the source file's encoding
    ''' must be kept when editing.
    ''' </summary>
    Friend WithEvents KombinaceBázíToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' A class-level Dim is Private. prepinac starts True and prepUloz starts False, and both keep
    ''' their values across event handlers for the whole life of the form.
    ''' </summary>
    Dim prepinac As Boolean = True
    Dim prepUloz As Boolean = False
End Class
