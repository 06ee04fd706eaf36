' Holds the main window's controls as event-bound fields, plus the form-wide state that encoding
' runs share: an output folder that defaults to the user's desktop, a tool folder under per-user
' application data, per-file name parts, a cancel flag, a stopwatch and a file counter. The
' constructor builds the controls, and Dispose frees the component container before the base form.
' Members are Public or Friend so other code in the project can read and set this state directly.
Imports Microsoft.VisualBasic.FileIO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, but each field stays Nothing until
    ''' InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents tstrcboVideoFramerate As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tstrlblVideoBitrate As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstrcboVideoBitrate As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents tstrmnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuAddfiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuOutputfolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuEncode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chdrResult As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmnuMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chdrInputSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdrOutputSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents tstrmnuDeinterlace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tstrslblMain As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tstrbtnOpenoutputfolder As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenOutputFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A BackgroundWorker raises its ProgressChanged and RunWorkerCompleted events on the thread
    ''' that started it, so those handlers may touch the controls above.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstrtxtVideoCropleft As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstrtxtVideoCropright As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstrtxtVideoCroptop As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstrtxtVideoCropbottom As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tstrcboFiletype As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chdrTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents tstrbtnStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReportProblemsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuPurchase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tstrmnuRate As System.Windows.Forms.ToolStripMenuItem

    Public tempfilenamewithoutpath As String
    Public originalfilenamewithoutpath As String
    ''' <summary>
    ''' Resolved each time a form instance is built, before the constructor body runs, so it holds
    ''' the desktop path of whoever runs the program.
    ''' </summary>
    Public targetdirectory As String = SpecialDirectories.Desktop

    ''' <summary>
    ''' Starts as the per-user application data folder for this application, resolved when the form
    ''' is built rather than fixed at compile time.
    ''' </summary>
    Public ffmpegPath As String = SpecialDirectories.CurrentUserApplicationData


    Public lastaddeddirectory As String

    Public selecteddirectory As String
    ''' <summary>
    ''' Public so code outside this form can set it; each new form starts with it False.
    ''' </summary>
    Public cancel As Boolean = False

    Public extension As String
    Public filenamewithoutextension As String
    Public targetformat As String
    Public presetargument As String
    
    Dim mystopwatch As New Stopwatch

    ''' <summary>
    ''' Begins at -1, below any zero-based index.
    ''' </summary>
    Public filestoencodecounter As Integer = -1

    ''' <summary>
    ''' One instance per form, created with the form rather than per run. Each run sets its argument
    ''' and clears its result before the worker starts.
    ''' </summary>
    Dim mybackgroundworkerpassobject As New backgroundworkerpassobject()
    Public l As Integer = 0

    Public arguments As String

    ''' <summary>
    ''' Field initializers above have already run when this body starts, so the folder defaults and
    ''' the pass object exist before any control is created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects may already be gone, so the container is left alone; it is also Nothing when
            ' the designer added no container-owned components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs on both paths and passes disposing through, so the base form releases its own
            ' window handle and child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
