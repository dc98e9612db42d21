' Main form of the program, holding the menu items, a split container and a list view with five
' columns, plus public and private fields with their starting values. The constructor lets the
' field initializers run first and then builds the controls through InitializeComponent. Dispose
' releases the designer's component container and always finishes with the base form's cleanup.
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.FileIO
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HlavniForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MícháníToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NávrhyAPřipomínkyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatistikaLiquiduToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PřehledMnožstvíLiquidůToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' This list is declared as WindowsApplication1.listviewEx rather than the standard ListView,
    ''' and the five column headers below belong to it.
    ''' </summary>
    Friend WithEvents Listview1 As WindowsApplication1.listviewEx
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ExportTabulkyDoWorduToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UPKalkulačkaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UPKalkulačkaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

    Dim pocetDniOdDo As Integer
    Dim verejnaCenaStartek As Integer = 65
    ''' <summary>
    ''' This path is built once, when the form is created, from the process's current working
    ''' directory at that moment. If that directory changes later, the path does not follow.
    ''' </summary>
    Public cesta As String = (System.IO.Directory.GetCurrentDirectory) & "\BACKUP"
    Dim prepinac As Boolean = False
    Public colors As New barvicky
    Dim prepinacKurzor As Boolean = True
    Public cigaVlastni As String = "Vlastni"
    Public cigaVybrane As String = "Start"
    Public labelVyk As String = "Vykouřeno Startek:"
    Dim puvodneVykoureno As Integer = 20
    Dim StartekDoLabelu As String = ""

    Public DoMalyhoGrafu1 As Integer
    Public DoMalyhoGrafu2 As Integer
    Public automaticky As Integer
    Public intKusuVkrabicce As Integer = 20
    Dim prepinacX As Boolean = False
    Dim prepinacX2 As Boolean = False
    Dim appMutex As Mutex

#Region "Statiska"

    ''' <summary>
    ''' These public defaults cover eight column widths, a window size of 998 by 604, a window state
    ''' string and a position of 0,0. Other code can read or overwrite them, since they are public.
    ''' </summary>
    Public statSloupec1 As Integer = 70
    Public statSloupec2 As Integer = 124
    Public statSloupec3 As Integer = 100
    Public statSloupec4 As Integer = 90
    Public statSloupec5 As Integer = 232
    Public statSloupec6 As Integer = 137
    Public statSloupec7 As Integer = 118
    Public statSloupec8 As Integer = 63
    Public statSirkaOkna As Integer = 998
    Public statVyskaOkna As Integer = 604
    Public statStavOkna As String = "Normal"
    Public statPoziceX As Integer = 0
    Public statPoziceY As Integer = 0

#End Region

    Public textik As String
    ''' <summary>
    ''' This is loaded from the project resources each time a form instance is constructed.
    ''' </summary>
    Private mImage As Image = My.Resources.drag

    ''' <summary>
    ''' In Visual Basic, field initializers run right after the implicit base constructor call, so
    ''' every field above already has its value when InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Here, components is Nothing when the designer created no container components.
            ' Disposing it only when disposing is True keeps managed cleanup out of the finalizer
            ' path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placing this in Finally ensures the base form still releases its handle even if
            ' disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
