' Declares the fields of the main form: its Windows Forms controls, OleDb data adapters with their
' select, insert, update and delete commands, dialogs, timers, private state variables, and two
' User32 functions imported for native calls. The fields are declared WithEvents (except the last
' timer), so methods in other parts of this partial class can attach to their events through
' Handles clauses. The adapters and commands are typed for OLE DB, so their Fill and Update calls
' work through an OleDbConnection. The state variables start at their language defaults, so any
' code that reads them first must allow for False, 0 or Nothing.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Security.Permissions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Holds the components the designer adds to the form, so they can be disposed together with
    ''' it; it stays Nothing until something is added.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents cmdBackO As System.Windows.Forms.Button
    Friend WithEvents cboLingua2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdNextO As System.Windows.Forms.Button
    Friend WithEvents lblTitle1 As System.Windows.Forms.Label
    Friend WithEvents gbxLyric1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbpLyric As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Each OleDbCommand holds SQL text and parameters; a command does nothing until an adapter or
    ''' other code runs it against an open or adapter-managed connection.
    ''' </summary>
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' An OleDbDataAdapter fills a DataSet through its SelectCommand and sends changed rows back
    ''' through its Insert, Update and Delete commands, picking one by each row's RowState; an
    ''' update with no matching command throws when it meets a row that needs it.
    ''' </summary>
    Friend WithEvents adapterBarvy As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents CD As System.Windows.Forms.ColorDialog
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly, but a slow handler blocks the form.
    ''' </summary>
    Friend WithEvents TimerMusic As System.Windows.Forms.Timer
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents adapterOwners As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents adapterBiography As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' The tab pages declared below are the form's main screens; code that switches screens can set
    ''' SelectedTab or SelectedIndex here.
    ''' </summary>
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents tbpDatabase As System.Windows.Forms.TabPage
    Friend WithEvents picOpen As System.Windows.Forms.PictureBox
    Friend WithEvents panDbase As System.Windows.Forms.Panel
    Friend WithEvents cmdCreate As System.Windows.Forms.Button
    Friend WithEvents cmdDel As System.Windows.Forms.Button
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents cmdConvert As System.Windows.Forms.Button
    Friend WithEvents cmdAddFrom As System.Windows.Forms.Button
    Friend WithEvents cmdOpen As System.Windows.Forms.Button
    Friend WithEvents cmdMerge As System.Windows.Forms.Button
    ''' <summary>
    ''' The chd column headers define the columns of this list view, and they show only when its
    ''' View is Details; subitems must be added in the same order as these columns.
    ''' </summary>
    Friend WithEvents lvwDatabase As System.Windows.Forms.ListView
    Friend WithEvents chdName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdState As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdBuild As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdAutor As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdContact As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents tbpAdmin As System.Windows.Forms.TabPage
    Friend WithEvents picUvod As System.Windows.Forms.PictureBox
    Friend WithEvents gbxColors As System.Windows.Forms.GroupBox
    Friend WithEvents cmdDelCol As System.Windows.Forms.Button
    Friend WithEvents lblNext As System.Windows.Forms.Label
    Friend WithEvents lblFontCell As System.Windows.Forms.Label
    Friend WithEvents lblBackground As System.Windows.Forms.Label
    Friend WithEvents lblDisabledBox As System.Windows.Forms.Label
    Friend WithEvents lblBackSelection As System.Windows.Forms.Label
    Friend WithEvents lblFontFrame As System.Windows.Forms.Label
    Friend WithEvents lblControls As System.Windows.Forms.Label
    Friend WithEvents lblFont As System.Windows.Forms.Label
    Friend WithEvents lblBack As System.Windows.Forms.Label
    Friend WithEvents lblBackCell As System.Windows.Forms.Label
    Friend WithEvents lblBackFrame As System.Windows.Forms.Label
    Friend WithEvents lblFontSelection As System.Windows.Forms.Label
    Friend WithEvents lblFontBox As System.Windows.Forms.Label
    Friend WithEvents lblBackBox As System.Windows.Forms.Label
    Friend WithEvents lblFontWindow As System.Windows.Forms.Label
    Friend WithEvents lblFontButton As System.Windows.Forms.Label
    Friend WithEvents lblBackButton As System.Windows.Forms.Label
    Friend WithEvents lblBackWindow As System.Windows.Forms.Label
    Friend WithEvents cmdButton As System.Windows.Forms.Button
    Friend WithEvents txtSerNum As System.Windows.Forms.TextBox
    Friend WithEvents lblSerNum As System.Windows.Forms.Label
    Friend WithEvents cboKindA As System.Windows.Forms.ComboBox
    Friend WithEvents lblAlbumV As System.Windows.Forms.Label
    Friend WithEvents tbpSongs As System.Windows.Forms.TabPage
    Friend WithEvents gbxSongs As System.Windows.Forms.GroupBox
    Friend WithEvents panSongs As System.Windows.Forms.Panel
    Friend WithEvents cmdRemoveS As System.Windows.Forms.Button
    Friend WithEvents cmdSaveS As System.Windows.Forms.Button
    Friend WithEvents cmdBackS As System.Windows.Forms.Button
    Friend WithEvents cmdNextS As System.Windows.Forms.Button
    ''' <summary>
    ''' This DataGrid draws its columns from a DataGridTableStyle whose MappingName matches the
    ''' bound table's name; if the names differ, the grid falls back to default columns and the
    ''' styled columns below are ignored.
    ''' </summary>
    Friend WithEvents dgSongs As System.Windows.Forms.DataGrid
    ''' <summary>
    ''' The dgtbc and dgbc columns take effect only after they are added to this style's
    ''' GridColumnStyles and the style to the grid's TableStyles; each column binds by its own
    ''' MappingName.
    ''' </summary>
    Friend WithEvents dgtsSongs As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents dgtbcNum As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcSong As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcDetails As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcMinutes As System.Windows.Forms.DataGridTextBoxColumn
    ''' <summary>
    ''' A DataGridBoolColumn shows a check box for a Boolean column; DBNull appears as its null
    ''' state unless AllowNull is False.
    ''' </summary>
    Friend WithEvents dgbcLyric As System.Windows.Forms.DataGridBoolColumn
    Friend WithEvents tbpOwners As System.Windows.Forms.TabPage
    Friend WithEvents gbxOwners As System.Windows.Forms.GroupBox
    Friend WithEvents panOwners As System.Windows.Forms.Panel
    Friend WithEvents tbpBio As System.Windows.Forms.TabPage
    Friend WithEvents gbxBio As System.Windows.Forms.GroupBox
    Friend WithEvents panBio As System.Windows.Forms.Panel
    Friend WithEvents cmdRemoveBio As System.Windows.Forms.Button
    Friend WithEvents cmdPrintBio As System.Windows.Forms.Button
    Friend WithEvents cmdFindBio As System.Windows.Forms.Button
    Friend WithEvents txtBio As System.Windows.Forms.TextBox
    Friend WithEvents dgBio As System.Windows.Forms.DataGrid
    Friend WithEvents dgtsBio As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents dgtbcBio As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents tbpAbout As System.Windows.Forms.TabPage
    Friend WithEvents gbxAbout As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' LinkLabel raises LinkClicked when a link is clicked; any opening of a mail client or browser
    ''' must happen in that handler.
    ''' </summary>
    Friend WithEvents llbMail As System.Windows.Forms.LinkLabel
    Friend WithEvents llbVb As System.Windows.Forms.LinkLabel
    Friend WithEvents lblLic As System.Windows.Forms.Label
    Friend WithEvents lblFree As System.Windows.Forms.Label
    Friend WithEvents lblCop As System.Windows.Forms.Label
    Friend WithEvents lblApp As System.Windows.Forms.Label
    Friend WithEvents picLog As System.Windows.Forms.PictureBox
    Friend WithEvents adapterAlba As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents adapterMain As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' ErrorProvider shows an icon next to a control after SetError with non-empty text; passing an
    ''' empty string clears the icon for that control.
    ''' </summary>
    Friend WithEvents EPD As System.Windows.Forms.ErrorProvider
    Friend WithEvents panUp As System.Windows.Forms.Panel
    Friend WithEvents lblInfo2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The bar draws Value within Minimum and Maximum, and setting Value outside that range throws
    ''' ArgumentOutOfRangeException, so progress steps must be clamped.
    ''' </summary>
    Friend WithEvents pbr As System.Windows.Forms.ProgressBar
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' PrintDocument raises PrintPage once per page and keeps asking for more while the handler
    ''' sets HasMorePages to True, so any multi-page state has to live in fields that outlast one
    ''' event.
    ''' </summary>
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents adapterTexty As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents adapterSkladby As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' A single ToolTip serves many controls; each control's text is set with SetToolTip.
    ''' </summary>
    Friend WithEvents ttp As System.Windows.Forms.ToolTip
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents adapterMembers As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents lblPlayer As System.Windows.Forms.Label
    Friend WithEvents txtPlayer As System.Windows.Forms.TextBox
    Friend WithEvents llbWMP As System.Windows.Forms.LinkLabel
    Friend WithEvents lblOr As System.Windows.Forms.Label
    Friend WithEvents llbWinamp As System.Windows.Forms.LinkLabel
    Friend WithEvents pd As System.Windows.Forms.PrintDialog
    Friend WithEvents dgtbcName As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents cmdPlayS As System.Windows.Forms.Button
    Friend WithEvents cmdGoO As System.Windows.Forms.Button
    ''' <summary>
    ''' A context menu strip opens when the user right-clicks a control that has it assigned, and
    ''' its items raise Click on their own.
    ''' </summary>
    Friend WithEvents cmsPrint As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmiList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiItems As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents llbLingua As System.Windows.Forms.LinkLabel
#End Region

    'Variables
    Private Loading As Boolean
    ''' <summary>
    ''' The following fields are state shared across the form's handlers; Booleans start False,
    ''' Integers 0 and Strings Nothing, not an empty string.
    ''' </summary>
    Private LeftClick As Boolean
    Private MeText As String
    Private MeHeight As Integer
    Private memFind As String
    ''' <summary>
    ''' Public, unlike the other state fields, so code outside this form can read or replace it.
    ''' </summary>
    Public Report As String
    ''' <summary>
    ''' Print-related handlers cannot keep local state across PrintPage events, so values such as
    ''' this line and the page count below must persist in fields between calls.
    ''' </summary>
    Private pLine As String
    Private Pages As Integer
    Private Info64 As String
    ''' <summary>
    ''' A flag shared between handlers; because it starts False, any logic gated on it is off until
    ''' something sets it.
    ''' </summary>
    Private checks As Boolean
    Private memLingua1 As String
    Private memLingua2 As String
    Private memRelation As String
    Private offCBO As Boolean
    Private memCountBio As Integer
    Private nornenexSMok As Boolean
    ''' <summary>
    ''' Declared without WithEvents, so Handles clauses cannot bind to it; a Tick handler has to be
    ''' attached with AddHandler, and the timer stays Nothing until code creates it.
    ''' </summary>
    Private timNORNENEX As System.Windows.Forms.Timer

#Region " My Dll "
    ''' <summary>
    ''' Imports the User32 ReleaseCapture function, which releases mouse capture from any window in
    ''' the current thread that holds it.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "User32" ()
    ''' <summary>
    ''' Binds to the ANSI SendMessageA entry point; the handle and message are passed as 32-bit
    ''' Integers, and because lParam is ByRef, the address of the caller's Integer is passed rather
    ''' than its value.
    ''' </summary>
    Private Declare Function SendMessage Lib "User32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Integer) As Integer
#End Region
End Class
