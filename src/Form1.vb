' Holds the state and controls of a Windows Forms window: a WebClient whose events the form can
' handle, several Collection objects, a server base address, mode flags and scroll offsets, plus
' the designer-declared controls. The constructor builds the controls, and Dispose releases the
' designer's component container before handing off to the base form.
Imports System.Net
Imports Microsoft.VisualBasic.Devices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this WebClient, and like every As New field here it
    ''' is created before the constructor body runs.
    ''' </summary>
    Private WithEvents Downloader As New WebClient
    Dim save As New StreamConverter
    Dim sifre As New Crypter
    Public Downloads As New Collection
    ''' <summary>
    ''' Integer fields start at 0 and Boolean fields at False until something assigns them.
    ''' </summary>
    Public dsay As Integer
    Dim UpdateFiles As New Collection
    Dim Updates2 As New Collection
    ''' <summary>
    ''' firstrun is the only flag here that starts True.
    ''' </summary>
    Public firstrun As Boolean = True
    ''' <summary>
    ''' The address ends in a slash, so a relative name appended by plain concatenation lands under
    ''' this folder.
    ''' </summary>
    Public server As String = "http://media-host.example/kanal2/"
    Dim list As New ChannelLoader
    Public tara As Integer
    Public sec As Boolean
    Public videortmp As Boolean
    Dim klist As New Collection
    Dim cname As New Collection
    Public ChannelFile As String
    ''' <summary>
    ''' One As Boolean covers all six names, so each is a separate Boolean starting False.
    ''' </summary>
    Public oyun, Mouse, tvicon, FavoritesMode, mych, ScrollBarsOn As Boolean
    Public ScrollX, ScrollY As Integer
    ''' <summary>
    ''' With As New on a shared declaration, VB gives liste and liste2 separate Collection
    ''' instances, not one shared object.
    ''' </summary>
    Public liste, liste2 As New Collection
    Dim kayitBasi As Date

    ''' <summary>
    ''' InitializeComponent creates and lays out the controls, so the Friend control fields stay
    ''' Nothing until it returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose; on the finalizer path
            ' (disposing False) they are skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The designer assigns these Friend WithEvents fields, and reassigning one moves its Handles
    ''' bindings to the new object.
    ''' </summary>
    Friend WithEvents OtomatikGözAtmaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtomatikGözAtmaDurdurToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StreetFighterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RallyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TarayıcıAnaSayfaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GörünümToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BüyükSimgelerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents YazıTipiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YazRengiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents VarsayılanYazıTipiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VarsayılanYazıRengiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenişEkranToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TvRehberiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents YayınıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    ''' <summary>
    ''' BackgroundWorker runs DoWork on a thread-pool thread, and its progress and completion events
    ''' return to the UI thread.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents YayınKaydetmeDiziniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OyunİndirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OyunTamEkranToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FavEkle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FavoriSil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ManuelGüncellemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KanalıSilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SohbetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents İletişimToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
