' Holds the state of the main window: the control fields, the application identity strings, the
' settings and data path strings, and the OLE DB objects used to fill a DataSet. The constructor
' builds the controls through InitializeComponent before any other code touches them. Dispose
' releases the designer's component container and then always hands off to the base form, which
' tears down the window and its child controls.
Imports System.IO.Path
Imports System.Security.AccessControl
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Column header fields are declared WithEvents so handlers can attach with Handles clauses;
    ''' their numbering does not match their order here, so go by name rather than position.
    ''' </summary>
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ListViewX is the only list view field, so the column headers and ImageList1 can only be used
    ''' with this control or created without one.
    ''' </summary>
    Friend WithEvents ListViewX As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so a handler can touch controls directly
    ''' but blocks the form while it runs.
    ''' </summary>
    Friend WithEvents ColWidth1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxR1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OutBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxF1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OutBox2 As System.Windows.Forms.TextBox
    Friend WithEvents OutBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents OutBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents OutBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents OutBoxR6 As System.Windows.Forms.RichTextBox
    Friend WithEvents DelButton1 As System.Windows.Forms.Button
    Friend WithEvents AddButton1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents IPRecordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPRecordAddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPRecordDelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPRecordEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label0a As System.Windows.Forms.Label
    Friend WithEvents dLoadTimer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DownloadDataFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label0b As System.Windows.Forms.Label

    ''' <summary>
    ''' Field initializers run in declaration order, so AppTitle must stay above AppDescription; if
    ''' it moved below, AppTitle would still be Nothing and the &amp; operator would treat it as an
    ''' empty string, so the description would start with a space.
    ''' </summary>
    Public CompanyFolder As String = "BelteZo"
    Public AppFolder As String = "IPSmith"
    Public AppTitle As String = "IPSmith"
    Public AppVersion As String = "1.0.0b"
    Public AppCopyright As String = "2012 © BelteZo"
    Public AppDescription As String = AppTitle & " is a simple application that allows the user to keep records of known IP addresses on your desktop.  If you are a web site administrator, you may sometimes be forced to block some IP addresses.  Later on, you may wonder why you had to block those IP addresses?  Now, you have a tool to keep records."

    ''' <summary>
    ''' These three strings start as Nothing and stay so until other code assigns them, so any use
    ''' before that must allow for Nothing.
    ''' </summary>
    Public settingsxml0 As String
    Public settingsxml1 As String
    Public dataxml As String

    ''' <summary>
    ''' dMaster starts False on every new instance.
    ''' </summary>
    Public dMaster As Boolean = False

    ''' <summary>
    ''' The connection and adapter start as Nothing, while DS1 is created with the form, so DS1 is
    ''' never Nothing but holds no tables until a fill adds them.
    ''' </summary>
    Private MyConnection As OleDbConnection
    Private MyAdapter1 As OleDbDataAdapter
    Private DS1 As New DataSet
    Private myFName0 As String

    ''' <summary>
    ''' InitializeComponent must run first because every WithEvents field above is Nothing until it
    ''' assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose still runs if components.Dispose throws.
        Try
            ' Managed components are released only when disposing is True; the Nothing check
            ' covers a form whose designer created no components needing disposal.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
