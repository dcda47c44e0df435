Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txtBand = New System.Windows.Forms.TextBox
        Me.picBand = New System.Windows.Forms.PictureBox
        Me.txtLyric1 = New System.Windows.Forms.TextBox
        Me.lblLyric1 = New System.Windows.Forms.Label
        Me.cmdDeleteM = New System.Windows.Forms.Button
        Me.txtLyric2 = New System.Windows.Forms.TextBox
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.gbxMember = New System.Windows.Forms.GroupBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.txtFeature = New System.Windows.Forms.TextBox
        Me.lblFeature = New System.Windows.Forms.Label
        Me.lblInstrument2 = New System.Windows.Forms.Label
        Me.txtInstrument2 = New System.Windows.Forms.TextBox
        Me.txtMember = New System.Windows.Forms.TextBox
        Me.lblFrom = New System.Windows.Forms.Label
        Me.txtFrom = New System.Windows.Forms.TextBox
        Me.lblInstrument1 = New System.Windows.Forms.Label
        Me.txtInstrument1 = New System.Windows.Forms.TextBox
        Me.lblBirth = New System.Windows.Forms.Label
        Me.txtBirth = New System.Windows.Forms.TextBox
        Me.cmdPrintM = New System.Windows.Forms.Button
        Me.cmdAddM = New System.Windows.Forms.Button
        Me.chkMember = New System.Windows.Forms.CheckBox
        Me.tbpBand = New System.Windows.Forms.TabPage
        Me.dgMembers = New System.Windows.Forms.DataGrid
        Me.dgtsBand = New System.Windows.Forms.DataGridTableStyle
        Me.dgtbcMember = New System.Windows.Forms.DataGridTextBoxColumn
        Me.cmdAddLyric = New System.Windows.Forms.Button
        Me.cmdRelation = New System.Windows.Forms.Button
        Me.Scrol = New System.Windows.Forms.VScrollBar
        Me.cmdRemoveLyric = New System.Windows.Forms.Button
        Me.gbxLyric2 = New System.Windows.Forms.GroupBox
        Me.panLyric = New System.Windows.Forms.Panel
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdPrintLyric = New System.Windows.Forms.Button
        Me.cmdFindLyric = New System.Windows.Forms.Button
        Me.dgtbcContact = New System.Windows.Forms.DataGridTextBoxColumn
        Me.tbpFindL = New System.Windows.Forms.TabPage
        Me.cmdPrintL = New System.Windows.Forms.Button
        Me.dgLyric = New System.Windows.Forms.DataGrid
        Me.dgtsLyrics = New System.Windows.Forms.DataGridTableStyle
        Me.dgtbcSongL = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcLingua = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcTitle = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcRelation = New System.Windows.Forms.DataGridTextBoxColumn
        Me.gbxFindL = New System.Windows.Forms.GroupBox
        Me.txtPartL = New System.Windows.Forms.TextBox
        Me.cboLinguaL = New System.Windows.Forms.ComboBox
        Me.cmdFindL = New System.Windows.Forms.Button
        Me.lblPartL = New System.Windows.Forms.Label
        Me.lblLinguaL = New System.Windows.Forms.Label
        Me.cboSongL = New System.Windows.Forms.ComboBox
        Me.cboSerNumL = New System.Windows.Forms.ComboBox
        Me.lblSerNumL = New System.Windows.Forms.Label
        Me.lblSongL = New System.Windows.Forms.Label
        Me.chkRelation = New System.Windows.Forms.CheckBox
        Me.dgtbcOwner = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgOwners = New System.Windows.Forms.DataGrid
        Me.dgtsOwners = New System.Windows.Forms.DataGridTableStyle
        Me.cmdRemoveO = New System.Windows.Forms.Button
        Me.txtTitle2 = New System.Windows.Forms.TextBox
        Me.txtTitle1 = New System.Windows.Forms.TextBox
        Me.cboLingua1 = New System.Windows.Forms.ComboBox
        Me.lblLingua1 = New System.Windows.Forms.Label
        Me.cmdSaveO = New System.Windows.Forms.Button
        Me.cmdBackO = New System.Windows.Forms.Button
        Me.cboLingua2 = New System.Windows.Forms.ComboBox
        Me.cmdNextO = New System.Windows.Forms.Button
        Me.lblTitle1 = New System.Windows.Forms.Label
        Me.gbxLyric1 = New System.Windows.Forms.GroupBox
        Me.tbpLyric = New System.Windows.Forms.TabPage
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.adapterBarvy = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand
        Me.CD = New System.Windows.Forms.ColorDialog
        Me.TimerMusic = New System.Windows.Forms.Timer(Me.components)
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.adapterOwners = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.adapterBiography = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.tbpDatabase = New System.Windows.Forms.TabPage
        Me.picOpen = New System.Windows.Forms.PictureBox
        Me.panDbase = New System.Windows.Forms.Panel
        Me.cmdCreate = New System.Windows.Forms.Button
        Me.cmdDel = New System.Windows.Forms.Button
        Me.cmdCopy = New System.Windows.Forms.Button
        Me.cmdConvert = New System.Windows.Forms.Button
        Me.cmdAddFrom = New System.Windows.Forms.Button
        Me.cmdOpen = New System.Windows.Forms.Button
        Me.cmdMerge = New System.Windows.Forms.Button
        Me.lvwDatabase = New System.Windows.Forms.ListView
        Me.chdName = New System.Windows.Forms.ColumnHeader
        Me.chdState = New System.Windows.Forms.ColumnHeader
        Me.chdBuild = New System.Windows.Forms.ColumnHeader
        Me.chdDate = New System.Windows.Forms.ColumnHeader
        Me.chdAutor = New System.Windows.Forms.ColumnHeader
        Me.chdContact = New System.Windows.Forms.ColumnHeader
        Me.chdSize = New System.Windows.Forms.ColumnHeader
        Me.tbpAdmin = New System.Windows.Forms.TabPage
        Me.picUvod = New System.Windows.Forms.PictureBox
        Me.gbxColors = New System.Windows.Forms.GroupBox
        Me.cmdDelCol = New System.Windows.Forms.Button
        Me.lblNext = New System.Windows.Forms.Label
        Me.lblFontCell = New System.Windows.Forms.Label
        Me.lblBackground = New System.Windows.Forms.Label
        Me.lblDisabledBox = New System.Windows.Forms.Label
        Me.lblBackSelection = New System.Windows.Forms.Label
        Me.lblFontFrame = New System.Windows.Forms.Label
        Me.lblControls = New System.Windows.Forms.Label
        Me.lblFont = New System.Windows.Forms.Label
        Me.lblBack = New System.Windows.Forms.Label
        Me.lblBackCell = New System.Windows.Forms.Label
        Me.lblBackFrame = New System.Windows.Forms.Label
        Me.lblFontSelection = New System.Windows.Forms.Label
        Me.lblFontBox = New System.Windows.Forms.Label
        Me.lblBackBox = New System.Windows.Forms.Label
        Me.lblFontWindow = New System.Windows.Forms.Label
        Me.lblFontButton = New System.Windows.Forms.Label
        Me.lblBackButton = New System.Windows.Forms.Label
        Me.lblBackWindow = New System.Windows.Forms.Label
        Me.cmdButton = New System.Windows.Forms.Button
        Me.txtColor = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblWindow = New System.Windows.Forms.Label
        Me.lblTheme = New System.Windows.Forms.Label
        Me.cboTheme = New System.Windows.Forms.ComboBox
        Me.dgColor = New System.Windows.Forms.DataGrid
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdSavCol = New System.Windows.Forms.Button
        Me.gbxAdmin = New System.Windows.Forms.GroupBox
        Me.llbWMP = New System.Windows.Forms.LinkLabel
        Me.lblOr = New System.Windows.Forms.Label
        Me.llbWinamp = New System.Windows.Forms.LinkLabel
        Me.lblPlayer = New System.Windows.Forms.Label
        Me.txtPlayer = New System.Windows.Forms.TextBox
        Me.lblUnlock = New System.Windows.Forms.Label
        Me.lblArtist = New System.Windows.Forms.Label
        Me.txtArtist = New System.Windows.Forms.TextBox
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdShow = New System.Windows.Forms.Button
        Me.chkPic = New System.Windows.Forms.CheckBox
        Me.lblPass = New System.Windows.Forms.Label
        Me.txtPass = New System.Windows.Forms.TextBox
        Me.txtNew = New System.Windows.Forms.TextBox
        Me.lblContact = New System.Windows.Forms.Label
        Me.txtContact = New System.Windows.Forms.TextBox
        Me.lblFounder = New System.Windows.Forms.Label
        Me.txtFounder = New System.Windows.Forms.TextBox
        Me.chkNew = New System.Windows.Forms.CheckBox
        Me.tbpFindA = New System.Windows.Forms.TabPage
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.dgAlbum = New System.Windows.Forms.DataGrid
        Me.dgtsAlbum = New System.Windows.Forms.DataGridTableStyle
        Me.dgtbcDisc = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcAlbum = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcReleased = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcKind = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcSongs = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcTried = New System.Windows.Forms.DataGridTextBoxColumn
        Me.gbxFindA = New System.Windows.Forms.GroupBox
        Me.cboKind = New System.Windows.Forms.ComboBox
        Me.cboOwner = New System.Windows.Forms.ComboBox
        Me.cmdYear = New System.Windows.Forms.Button
        Me.cmdFindA = New System.Windows.Forms.Button
        Me.lblKind = New System.Windows.Forms.Label
        Me.lblOwner = New System.Windows.Forms.Label
        Me.cboYear = New System.Windows.Forms.ComboBox
        Me.cboSong = New System.Windows.Forms.ComboBox
        Me.cboAlbum = New System.Windows.Forms.ComboBox
        Me.lblAlbum = New System.Windows.Forms.Label
        Me.lblSong = New System.Windows.Forms.Label
        Me.tbpAlbum = New System.Windows.Forms.TabPage
        Me.tbcAlbum = New System.Windows.Forms.TabControl
        Me.tbpDisc = New System.Windows.Forms.TabPage
        Me.gbxAlbum = New System.Windows.Forms.GroupBox
        Me.cboGenreA = New System.Windows.Forms.ComboBox
        Me.DsEncyklopedie = New Music_Encyclopedia.dsAlbum
        Me.txtAlbum = New System.Windows.Forms.TextBox
        Me.lblGenreA = New System.Windows.Forms.Label
        Me.cmdAddA = New System.Windows.Forms.Button
        Me.cmdRemoveA = New System.Windows.Forms.Button
        Me.cmdSaveA = New System.Windows.Forms.Button
        Me.cmdPrintA = New System.Windows.Forms.Button
        Me.cmdBackA = New System.Windows.Forms.Button
        Me.cmdNextA = New System.Windows.Forms.Button
        Me.txtDetails = New System.Windows.Forms.TextBox
        Me.lblDetails = New System.Windows.Forms.Label
        Me.txtPic = New System.Windows.Forms.TextBox
        Me.txtRecord = New System.Windows.Forms.TextBox
        Me.lblRecord = New System.Windows.Forms.Label
        Me.txtCover = New System.Windows.Forms.TextBox
        Me.lblCover = New System.Windows.Forms.Label
        Me.txtProducent = New System.Windows.Forms.TextBox
        Me.lblProducent = New System.Windows.Forms.Label
        Me.txtLabel = New System.Windows.Forms.TextBox
        Me.lblLabel = New System.Windows.Forms.Label
        Me.txtYear = New System.Windows.Forms.TextBox
        Me.lblYear = New System.Windows.Forms.Label
        Me.lblKindA = New System.Windows.Forms.Label
        Me.chkTried = New System.Windows.Forms.CheckBox
        Me.picCover = New System.Windows.Forms.PictureBox
        Me.txtSerNum = New System.Windows.Forms.TextBox
        Me.lblSerNum = New System.Windows.Forms.Label
        Me.cboKindA = New System.Windows.Forms.ComboBox
        Me.lblAlbumV = New System.Windows.Forms.Label
        Me.tbpSongs = New System.Windows.Forms.TabPage
        Me.gbxSongs = New System.Windows.Forms.GroupBox
        Me.panSongs = New System.Windows.Forms.Panel
        Me.cmdPlayS = New System.Windows.Forms.Button
        Me.cmdRemoveS = New System.Windows.Forms.Button
        Me.cmdSaveS = New System.Windows.Forms.Button
        Me.cmdBackS = New System.Windows.Forms.Button
        Me.cmdNextS = New System.Windows.Forms.Button
        Me.dgSongs = New System.Windows.Forms.DataGrid
        Me.dgtsSongs = New System.Windows.Forms.DataGridTableStyle
        Me.dgtbcNum = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcSong = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcDetails = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcMinutes = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcName = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgbcLyric = New System.Windows.Forms.DataGridBoolColumn
        Me.tbpOwners = New System.Windows.Forms.TabPage
        Me.gbxOwners = New System.Windows.Forms.GroupBox
        Me.panOwners = New System.Windows.Forms.Panel
        Me.cmdGoO = New System.Windows.Forms.Button
        Me.tbpBio = New System.Windows.Forms.TabPage
        Me.gbxBio = New System.Windows.Forms.GroupBox
        Me.panBio = New System.Windows.Forms.Panel
        Me.cmdRemoveBio = New System.Windows.Forms.Button
        Me.cmdPrintBio = New System.Windows.Forms.Button
        Me.cmdFindBio = New System.Windows.Forms.Button
        Me.txtBio = New System.Windows.Forms.TextBox
        Me.dgBio = New System.Windows.Forms.DataGrid
        Me.dgtsBio = New System.Windows.Forms.DataGridTableStyle
        Me.dgtbcBio = New System.Windows.Forms.DataGridTextBoxColumn
        Me.tbpAbout = New System.Windows.Forms.TabPage
        Me.gbxAbout = New System.Windows.Forms.GroupBox
        Me.llbLingua = New System.Windows.Forms.LinkLabel
        Me.llbMail = New System.Windows.Forms.LinkLabel
        Me.llbVb = New System.Windows.Forms.LinkLabel
        Me.lblLic = New System.Windows.Forms.Label
        Me.lblFree = New System.Windows.Forms.Label
        Me.lblCop = New System.Windows.Forms.Label
        Me.lblApp = New System.Windows.Forms.Label
        Me.picLog = New System.Windows.Forms.PictureBox
        Me.adapterAlba = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.adapterMain = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.EPD = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.adapterTexty = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand
        Me.adapterSkladby = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.pbr = New System.Windows.Forms.ProgressBar
        Me.lblInfo = New System.Windows.Forms.Label
        Me.panUp = New System.Windows.Forms.Panel
        Me.lblInfo2 = New System.Windows.Forms.Label
        Me.ttp = New System.Windows.Forms.ToolTip(Me.components)
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.adapterMembers = New System.Data.OleDb.OleDbDataAdapter
        Me.pd = New System.Windows.Forms.PrintDialog
        Me.cmsPrint = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmiList = New System.Windows.Forms.ToolStripMenuItem
        Me.cmiItems = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.picBand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxMember.SuspendLayout()
        Me.tbpBand.SuspendLayout()
        CType(Me.dgMembers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxLyric2.SuspendLayout()
        Me.panLyric.SuspendLayout()
        Me.tbpFindL.SuspendLayout()
        CType(Me.dgLyric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxFindL.SuspendLayout()
        CType(Me.dgOwners, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxLyric1.SuspendLayout()
        Me.tbpLyric.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.tbpDatabase.SuspendLayout()
        CType(Me.picOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panDbase.SuspendLayout()
        Me.tbpAdmin.SuspendLayout()
        CType(Me.picUvod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxColors.SuspendLayout()
        CType(Me.dgColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxAdmin.SuspendLayout()
        Me.tbpFindA.SuspendLayout()
        CType(Me.dgAlbum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxFindA.SuspendLayout()
        Me.tbpAlbum.SuspendLayout()
        Me.tbcAlbum.SuspendLayout()
        Me.tbpDisc.SuspendLayout()
        Me.gbxAlbum.SuspendLayout()
        CType(Me.DsEncyklopedie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCover, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpSongs.SuspendLayout()
        Me.gbxSongs.SuspendLayout()
        Me.panSongs.SuspendLayout()
        CType(Me.dgSongs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpOwners.SuspendLayout()
        Me.gbxOwners.SuspendLayout()
        Me.panOwners.SuspendLayout()
        Me.tbpBio.SuspendLayout()
        Me.gbxBio.SuspendLayout()
        Me.panBio.SuspendLayout()
        CType(Me.dgBio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpAbout.SuspendLayout()
        Me.gbxAbout.SuspendLayout()
        CType(Me.picLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EPD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panUp.SuspendLayout()
        Me.cmsPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtBand
        '
        Me.txtBand.BackColor = System.Drawing.Color.FloralWhite
        Me.txtBand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBand.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtBand.Location = New System.Drawing.Point(272, 16)
        Me.txtBand.MaxLength = 30
        Me.txtBand.Multiline = True
        Me.txtBand.Name = "txtBand"
        Me.txtBand.ReadOnly = True
        Me.txtBand.Size = New System.Drawing.Size(100, 100)
        Me.txtBand.TabIndex = 9
        Me.txtBand.Tag = "band"
        Me.txtBand.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "click here to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "insert picture" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of member" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "100x100 pix"
        Me.txtBand.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picBand
        '
        Me.picBand.BackColor = System.Drawing.Color.FloralWhite
        Me.picBand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.picBand.ForeColor = System.Drawing.Color.Chocolate
        Me.picBand.Location = New System.Drawing.Point(272, 16)
        Me.picBand.Name = "picBand"
        Me.picBand.Size = New System.Drawing.Size(100, 100)
        Me.picBand.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBand.TabIndex = 62
        Me.picBand.TabStop = False
        Me.picBand.Tag = "band"
        '
        'txtLyric1
        '
        Me.txtLyric1.BackColor = System.Drawing.Color.FloralWhite
        Me.txtLyric1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtLyric1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtLyric1.Location = New System.Drawing.Point(2, 24)
        Me.txtLyric1.MaxLength = 9999
        Me.txtLyric1.Multiline = True
        Me.txtLyric1.Name = "txtLyric1"
        Me.txtLyric1.Size = New System.Drawing.Size(278, 200)
        Me.txtLyric1.TabIndex = 5
        Me.txtLyric1.Tag = ""
        Me.txtLyric1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLyric1
        '
        Me.lblLyric1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblLyric1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblLyric1.ForeColor = System.Drawing.Color.Chocolate
        Me.lblLyric1.Location = New System.Drawing.Point(8, 10)
        Me.lblLyric1.Name = "lblLyric1"
        Me.lblLyric1.Size = New System.Drawing.Size(280, 16)
        Me.lblLyric1.TabIndex = 27
        Me.lblLyric1.Text = "lyric    "
        Me.lblLyric1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdDeleteM
        '
        Me.cmdDeleteM.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdDeleteM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDeleteM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdDeleteM.Location = New System.Drawing.Point(278, 296)
        Me.cmdDeleteM.Name = "cmdDeleteM"
        Me.cmdDeleteM.Size = New System.Drawing.Size(95, 22)
        Me.cmdDeleteM.TabIndex = 13
        Me.cmdDeleteM.Text = "Remove"
        Me.cmdDeleteM.UseVisualStyleBackColor = False
        '
        'txtLyric2
        '
        Me.txtLyric2.BackColor = System.Drawing.Color.FloralWhite
        Me.txtLyric2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtLyric2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtLyric2.Location = New System.Drawing.Point(296, 24)
        Me.txtLyric2.MaxLength = 9999
        Me.txtLyric2.Multiline = True
        Me.txtLyric2.Name = "txtLyric2"
        Me.txtLyric2.Size = New System.Drawing.Size(272, 200)
        Me.txtLyric2.TabIndex = 6
        '
        'cboStatus
        '
        Me.cboStatus.BackColor = System.Drawing.Color.FloralWhite
        Me.cboStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cboStatus.Location = New System.Drawing.Point(192, 80)
        Me.cboStatus.MaxLength = 10
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(72, 23)
        Me.cboStatus.TabIndex = 5
        '
        'gbxMember
        '
        Me.gbxMember.Controls.Add(Me.txtBand)
        Me.gbxMember.Controls.Add(Me.picBand)
        Me.gbxMember.Controls.Add(Me.cmdDeleteM)
        Me.gbxMember.Controls.Add(Me.cboStatus)
        Me.gbxMember.Controls.Add(Me.lblStatus)
        Me.gbxMember.Controls.Add(Me.txtFeature)
        Me.gbxMember.Controls.Add(Me.lblFeature)
        Me.gbxMember.Controls.Add(Me.lblInstrument2)
        Me.gbxMember.Controls.Add(Me.txtInstrument2)
        Me.gbxMember.Controls.Add(Me.txtMember)
        Me.gbxMember.Controls.Add(Me.lblFrom)
        Me.gbxMember.Controls.Add(Me.txtFrom)
        Me.gbxMember.Controls.Add(Me.lblInstrument1)
        Me.gbxMember.Controls.Add(Me.txtInstrument1)
        Me.gbxMember.Controls.Add(Me.lblBirth)
        Me.gbxMember.Controls.Add(Me.txtBirth)
        Me.gbxMember.Controls.Add(Me.cmdPrintM)
        Me.gbxMember.Controls.Add(Me.cmdAddM)
        Me.gbxMember.Controls.Add(Me.chkMember)
        Me.gbxMember.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbxMember.ForeColor = System.Drawing.Color.Chocolate
        Me.gbxMember.Location = New System.Drawing.Point(200, 8)
        Me.gbxMember.Name = "gbxMember"
        Me.gbxMember.Size = New System.Drawing.Size(384, 320)
        Me.gbxMember.TabIndex = 2
        Me.gbxMember.TabStop = False
        Me.gbxMember.Text = "About member"
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Chocolate
        Me.lblStatus.Location = New System.Drawing.Point(200, 64)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(64, 16)
        Me.lblStatus.TabIndex = 60
        Me.lblStatus.Text = "Status"
        '
        'txtFeature
        '
        Me.txtFeature.BackColor = System.Drawing.Color.FloralWhite
        Me.txtFeature.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtFeature.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtFeature.Location = New System.Drawing.Point(8, 208)
        Me.txtFeature.MaxLength = 180
        Me.txtFeature.Multiline = True
        Me.txtFeature.Name = "txtFeature"
        Me.txtFeature.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFeature.Size = New System.Drawing.Size(365, 80)
        Me.txtFeature.TabIndex = 8
        '
        'lblFeature
        '
        Me.lblFeature.BackColor = System.Drawing.SystemColors.Window
        Me.lblFeature.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblFeature.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblFeature.ForeColor = System.Drawing.Color.Chocolate
        Me.lblFeature.Location = New System.Drawing.Point(16, 192)
        Me.lblFeature.Name = "lblFeature"
        Me.lblFeature.Size = New System.Drawing.Size(144, 16)
        Me.lblFeature.TabIndex = 55
        Me.lblFeature.Text = "Details"
        '
        'lblInstrument2
        '
        Me.lblInstrument2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblInstrument2.ForeColor = System.Drawing.Color.Chocolate
        Me.lblInstrument2.Location = New System.Drawing.Point(16, 152)
        Me.lblInstrument2.Name = "lblInstrument2"
        Me.lblInstrument2.Size = New System.Drawing.Size(184, 16)
        Me.lblInstrument2.TabIndex = 54
        Me.lblInstrument2.Text = "Instrument 2"
        '
        'txtInstrument2
        '
        Me.txtInstrument2.BackColor = System.Drawing.Color.FloralWhite
        Me.txtInstrument2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtInstrument2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtInstrument2.Location = New System.Drawing.Point(8, 168)
        Me.txtInstrument2.MaxLength = 50
        Me.txtInstrument2.Name = "txtInstrument2"
        Me.txtInstrument2.Size = New System.Drawing.Size(365, 22)
        Me.txtInstrument2.TabIndex = 7
        '
        'txtMember
        '
        Me.txtMember.BackColor = System.Drawing.Color.FloralWhite
        Me.txtMember.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtMember.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtMember.Location = New System.Drawing.Point(8, 40)
        Me.txtMember.MaxLength = 30
        Me.txtMember.Name = "txtMember"
        Me.txtMember.Size = New System.Drawing.Size(168, 22)
        Me.txtMember.TabIndex = 2
        Me.txtMember.Tag = "0"
        '
        'lblFrom
        '
        Me.lblFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblFrom.ForeColor = System.Drawing.Color.Chocolate
        Me.lblFrom.Location = New System.Drawing.Point(16, 64)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(160, 16)
        Me.lblFrom.TabIndex = 51
        Me.lblFrom.Text = "Come from"
        '
        'txtFrom
        '
        Me.txtFrom.BackColor = System.Drawing.Color.FloralWhite
        Me.txtFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtFrom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtFrom.Location = New System.Drawing.Point(8, 80)
        Me.txtFrom.MaxLength = 30
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(168, 22)
        Me.txtFrom.TabIndex = 4
        '
        'lblInstrument1
        '
        Me.lblInstrument1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblInstrument1.ForeColor = System.Drawing.Color.Chocolate
        Me.lblInstrument1.Location = New System.Drawing.Point(16, 112)
        Me.lblInstrument1.Name = "lblInstrument1"
        Me.lblInstrument1.Size = New System.Drawing.Size(184, 16)
        Me.lblInstrument1.TabIndex = 46
        Me.lblInstrument1.Text = "Instrument 1"
        '
        'txtInstrument1
        '
        Me.txtInstrument1.BackColor = System.Drawing.Color.FloralWhite
        Me.txtInstrument1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtInstrument1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtInstrument1.Location = New System.Drawing.Point(8, 128)
        Me.txtInstrument1.MaxLength = 50
        Me.txtInstrument1.Name = "txtInstrument1"
        Me.txtInstrument1.Size = New System.Drawing.Size(365, 22)
        Me.txtInstrument1.TabIndex = 6
        '
        'lblBirth
        '
        Me.lblBirth.AutoSize = True
        Me.lblBirth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblBirth.ForeColor = System.Drawing.Color.Chocolate
        Me.lblBirth.Location = New System.Drawing.Point(200, 24)
        Me.lblBirth.Name = "lblBirth"
        Me.lblBirth.Size = New System.Drawing.Size(59, 15)
        Me.lblBirth.TabIndex = 44
        Me.lblBirth.Tag = "0"
        Me.lblBirth.Text = "Birth (0)"
        '
        'txtBirth
        '
        Me.txtBirth.BackColor = System.Drawing.Color.FloralWhite
        Me.txtBirth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBirth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtBirth.Location = New System.Drawing.Point(192, 40)
        Me.txtBirth.MaxLength = 10
        Me.txtBirth.Name = "txtBirth"
        Me.txtBirth.Size = New System.Drawing.Size(72, 22)
        Me.txtBirth.TabIndex = 3
        Me.txtBirth.Tag = ""
        Me.txtBirth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdPrintM
        '
        Me.cmdPrintM.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdPrintM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrintM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPrintM.Location = New System.Drawing.Point(8, 296)
        Me.cmdPrintM.Name = "cmdPrintM"
        Me.cmdPrintM.Size = New System.Drawing.Size(95, 22)
        Me.cmdPrintM.TabIndex = 10
        Me.cmdPrintM.Text = "Print all"
        Me.cmdPrintM.UseVisualStyleBackColor = False
        '
        'cmdAddM
        '
        Me.cmdAddM.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdAddM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAddM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAddM.Location = New System.Drawing.Point(182, 296)
        Me.cmdAddM.Name = "cmdAddM"
        Me.cmdAddM.Size = New System.Drawing.Size(95, 22)
        Me.cmdAddM.TabIndex = 12
        Me.cmdAddM.Text = "Add"
        Me.cmdAddM.UseVisualStyleBackColor = False
        '
        'chkMember
        '
        Me.chkMember.CheckAlign = System.Drawing.ContentAlignment.TopRight
        Me.chkMember.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkMember.Location = New System.Drawing.Point(16, 24)
        Me.chkMember.Name = "chkMember"
        Me.chkMember.Size = New System.Drawing.Size(160, 18)
        Me.chkMember.TabIndex = 1
        Me.chkMember.Text = "Member"
        Me.chkMember.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'tbpBand
        '
        Me.tbpBand.BackColor = System.Drawing.Color.White
        Me.tbpBand.Controls.Add(Me.gbxMember)
        Me.tbpBand.Controls.Add(Me.dgMembers)
        Me.tbpBand.Location = New System.Drawing.Point(4, 24)
        Me.tbpBand.Name = "tbpBand"
        Me.tbpBand.Size = New System.Drawing.Size(592, 340)
        Me.tbpBand.TabIndex = 7
        Me.tbpBand.Text = "     Band"
        '
        'dgMembers
        '
        Me.dgMembers.BackgroundColor = System.Drawing.Color.FloralWhite
        Me.dgMembers.CaptionBackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dgMembers.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgMembers.CaptionForeColor = System.Drawing.Color.Chocolate
        Me.dgMembers.CaptionText = "korn"
        Me.dgMembers.DataMember = ""
        Me.dgMembers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgMembers.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgMembers.Location = New System.Drawing.Point(8, 8)
        Me.dgMembers.Name = "dgMembers"
        Me.dgMembers.ReadOnly = True
        Me.dgMembers.RowHeaderWidth = 20
        Me.dgMembers.Size = New System.Drawing.Size(184, 320)
        Me.dgMembers.TabIndex = 0
        Me.dgMembers.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.dgtsBand})
        '
        'dgtsBand
        '
        Me.dgtsBand.DataGrid = Me.dgMembers
        Me.dgtsBand.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgtsBand.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.dgtbcMember})
        Me.dgtsBand.GridLineColor = System.Drawing.Color.NavajoWhite
        Me.dgtsBand.HeaderBackColor = System.Drawing.Color.NavajoWhite
        Me.dgtsBand.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgtsBand.HeaderForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgtsBand.LinkColor = System.Drawing.Color.NavajoWhite
        Me.dgtsBand.MappingName = "Members"
        Me.dgtsBand.ReadOnly = True
        Me.dgtsBand.RowHeaderWidth = 20
        Me.dgtsBand.SelectionBackColor = System.Drawing.Color.Chocolate
        '
        'dgtbcMember
        '
        Me.dgtbcMember.Format = ""
        Me.dgtbcMember.FormatInfo = Nothing
        Me.dgtbcMember.HeaderText = "Member"
        Me.dgtbcMember.MappingName = "Member"
        Me.dgtbcMember.Width = 142
        '
        'cmdAddLyric
        '
        Me.cmdAddLyric.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdAddLyric.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAddLyric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAddLyric.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdAddLyric.Location = New System.Drawing.Point(384, 0)
        Me.cmdAddLyric.Name = "cmdAddLyric"
        Me.cmdAddLyric.Size = New System.Drawing.Size(95, 22)
        Me.cmdAddLyric.TabIndex = 10
        Me.cmdAddLyric.Text = "Add"
        Me.ttp.SetToolTip(Me.cmdAddLyric, "Add new language.")
        Me.cmdAddLyric.UseVisualStyleBackColor = False
        '
        'cmdRelation
        '
        Me.cmdRelation.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdRelation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRelation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdRelation.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdRelation.Location = New System.Drawing.Point(288, 0)
        Me.cmdRelation.Name = "cmdRelation"
        Me.cmdRelation.Size = New System.Drawing.Size(95, 22)
        Me.cmdRelation.TabIndex = 12
        Me.cmdRelation.Text = "Relation"
        Me.ttp.SetToolTip(Me.cmdRelation, "Change relation of lyric to song.")
        Me.cmdRelation.UseVisualStyleBackColor = False
        '
        'Scrol
        '
        Me.Scrol.LargeChange = 1
        Me.Scrol.Location = New System.Drawing.Point(280, 24)
        Me.Scrol.Name = "Scrol"
        Me.Scrol.Size = New System.Drawing.Size(16, 200)
        Me.Scrol.TabIndex = 33
        '
        'cmdRemoveLyric
        '
        Me.cmdRemoveLyric.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdRemoveLyric.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRemoveLyric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdRemoveLyric.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdRemoveLyric.Location = New System.Drawing.Point(480, 0)
        Me.cmdRemoveLyric.Name = "cmdRemoveLyric"
        Me.cmdRemoveLyric.Size = New System.Drawing.Size(94, 22)
        Me.cmdRemoveLyric.TabIndex = 11
        Me.cmdRemoveLyric.Text = "Remove"
        Me.ttp.SetToolTip(Me.cmdRemoveLyric, "Remove language on right side.")
        Me.cmdRemoveLyric.UseVisualStyleBackColor = False
        '
        'gbxLyric2
        '
        Me.gbxLyric2.Controls.Add(Me.Scrol)
        Me.gbxLyric2.Controls.Add(Me.panLyric)
        Me.gbxLyric2.Controls.Add(Me.txtLyric2)
        Me.gbxLyric2.Controls.Add(Me.txtLyric1)
        Me.gbxLyric2.Controls.Add(Me.lblLyric1)
        Me.gbxLyric2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbxLyric2.ForeColor = System.Drawing.Color.Chocolate
        Me.gbxLyric2.Location = New System.Drawing.Point(8, 72)
        Me.gbxLyric2.Name = "gbxLyric2"
        Me.gbxLyric2.Size = New System.Drawing.Size(576, 256)
        Me.gbxLyric2.TabIndex = 2
        Me.gbxLyric2.TabStop = False
        '
        'panLyric
        '
        Me.panLyric.Controls.Add(Me.cmdRelation)
        Me.panLyric.Controls.Add(Me.cmdAddLyric)
        Me.panLyric.Controls.Add(Me.cmdRemoveLyric)
        Me.panLyric.Controls.Add(Me.cmdNew)
        Me.panLyric.Controls.Add(Me.cmdPrintLyric)
        Me.panLyric.Controls.Add(Me.cmdFindLyric)
        Me.panLyric.Location = New System.Drawing.Point(0, 232)
        Me.panLyric.Name = "panLyric"
        Me.panLyric.Size = New System.Drawing.Size(574, 22)
        Me.panLyric.TabIndex = 32
        '
        'cmdNew
        '
        Me.cmdNew.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdNew.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdNew.Location = New System.Drawing.Point(192, 0)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(95, 22)
        Me.cmdNew.TabIndex = 9
        Me.cmdNew.Text = "New"
        Me.ttp.SetToolTip(Me.cmdNew, "New lyric.")
        Me.cmdNew.UseVisualStyleBackColor = False
        '
        'cmdPrintLyric
        '
        Me.cmdPrintLyric.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdPrintLyric.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrintLyric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPrintLyric.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdPrintLyric.Location = New System.Drawing.Point(96, 0)
        Me.cmdPrintLyric.Name = "cmdPrintLyric"
        Me.cmdPrintLyric.Size = New System.Drawing.Size(95, 22)
        Me.cmdPrintLyric.TabIndex = 8
        Me.cmdPrintLyric.Text = "Print"
        Me.ttp.SetToolTip(Me.cmdPrintLyric, "Print lyric.")
        Me.cmdPrintLyric.UseVisualStyleBackColor = False
        '
        'cmdFindLyric
        '
        Me.cmdFindLyric.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdFindLyric.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFindLyric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdFindLyric.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdFindLyric.Location = New System.Drawing.Point(0, 0)
        Me.cmdFindLyric.Name = "cmdFindLyric"
        Me.cmdFindLyric.Size = New System.Drawing.Size(96, 22)
        Me.cmdFindLyric.TabIndex = 7
        Me.cmdFindLyric.Text = "Find"
        Me.ttp.SetToolTip(Me.cmdFindLyric, "Find text in lyric on left side.")
        Me.cmdFindLyric.UseVisualStyleBackColor = False
        '
        'dgtbcContact
        '
        Me.dgtbcContact.Format = ""
        Me.dgtbcContact.FormatInfo = Nothing
        Me.dgtbcContact.HeaderText = "Contact"
        Me.dgtbcContact.MappingName = "Contact"
        Me.dgtbcContact.Width = 300
        '
        'tbpFindL
        '
        Me.tbpFindL.BackColor = System.Drawing.Color.White
        Me.tbpFindL.Controls.Add(Me.cmdPrintL)
        Me.tbpFindL.Controls.Add(Me.dgLyric)
        Me.tbpFindL.Controls.Add(Me.gbxFindL)
        Me.tbpFindL.Location = New System.Drawing.Point(4, 24)
        Me.tbpFindL.Name = "tbpFindL"
        Me.tbpFindL.Size = New System.Drawing.Size(592, 340)
        Me.tbpFindL.TabIndex = 5
        Me.tbpFindL.Text = "     Find"
        '
        'cmdPrintL
        '
        Me.cmdPrintL.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdPrintL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrintL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPrintL.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdPrintL.Location = New System.Drawing.Point(488, 80)
        Me.cmdPrintL.Name = "cmdPrintL"
        Me.cmdPrintL.Size = New System.Drawing.Size(95, 22)
        Me.cmdPrintL.TabIndex = 7
        Me.cmdPrintL.Text = "Print"
        Me.cmdPrintL.UseVisualStyleBackColor = False
        '
        'dgLyric
        '
        Me.dgLyric.BackgroundColor = System.Drawing.Color.FloralWhite
        Me.dgLyric.CaptionBackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dgLyric.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgLyric.CaptionForeColor = System.Drawing.Color.Chocolate
        Me.dgLyric.CaptionText = "x lyrics found"
        Me.dgLyric.DataMember = ""
        Me.dgLyric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgLyric.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgLyric.Location = New System.Drawing.Point(8, 80)
        Me.dgLyric.Name = "dgLyric"
        Me.dgLyric.ReadOnly = True
        Me.dgLyric.RowHeaderWidth = 20
        Me.dgLyric.Size = New System.Drawing.Size(576, 248)
        Me.dgLyric.TabIndex = 6
        Me.dgLyric.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.dgtsLyrics})
        '
        'dgtsLyrics
        '
        Me.dgtsLyrics.DataGrid = Me.dgLyric
        Me.dgtsLyrics.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgtsLyrics.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.dgtbcSongL, Me.dgtbcLingua, Me.dgtbcTitle, Me.dgtbcRelation})
        Me.dgtsLyrics.GridLineColor = System.Drawing.Color.NavajoWhite
        Me.dgtsLyrics.HeaderBackColor = System.Drawing.Color.NavajoWhite
        Me.dgtsLyrics.HeaderForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgtsLyrics.LinkColor = System.Drawing.Color.NavajoWhite
        Me.dgtsLyrics.MappingName = "Texty"
        Me.dgtsLyrics.ReadOnly = True
        Me.dgtsLyrics.RowHeaderWidth = 20
        Me.dgtsLyrics.SelectionBackColor = System.Drawing.Color.Chocolate
        '
        'dgtbcSongL
        '
        Me.dgtbcSongL.Format = ""
        Me.dgtbcSongL.FormatInfo = Nothing
        Me.dgtbcSongL.HeaderText = "Song"
        Me.dgtbcSongL.MappingName = "Song"
        Me.dgtbcSongL.Width = 175
        '
        'dgtbcLingua
        '
        Me.dgtbcLingua.Format = ""
        Me.dgtbcLingua.FormatInfo = Nothing
        Me.dgtbcLingua.HeaderText = "Language"
        Me.dgtbcLingua.MappingName = "Lingua"
        Me.dgtbcLingua.Width = 75
        '
        'dgtbcTitle
        '
        Me.dgtbcTitle.Format = ""
        Me.dgtbcTitle.FormatInfo = Nothing
        Me.dgtbcTitle.HeaderText = "Title"
        Me.dgtbcTitle.MappingName = "Title"
        Me.dgtbcTitle.Width = 175
        '
        'dgtbcRelation
        '
        Me.dgtbcRelation.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.dgtbcRelation.Format = ""
        Me.dgtbcRelation.FormatInfo = Nothing
        Me.dgtbcRelation.HeaderText = "Relations"
        Me.dgtbcRelation.MappingName = "Relation"
        Me.dgtbcRelation.Width = 60
        '
        'gbxFindL
        '
        Me.gbxFindL.Controls.Add(Me.txtPartL)
        Me.gbxFindL.Controls.Add(Me.cboLinguaL)
        Me.gbxFindL.Controls.Add(Me.cmdFindL)
        Me.gbxFindL.Controls.Add(Me.lblPartL)
        Me.gbxFindL.Controls.Add(Me.lblLinguaL)
        Me.gbxFindL.Controls.Add(Me.cboSongL)
        Me.gbxFindL.Controls.Add(Me.cboSerNumL)
        Me.gbxFindL.Controls.Add(Me.lblSerNumL)
        Me.gbxFindL.Controls.Add(Me.lblSongL)
        Me.gbxFindL.Controls.Add(Me.chkRelation)
        Me.gbxFindL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbxFindL.ForeColor = System.Drawing.Color.Chocolate
        Me.gbxFindL.Location = New System.Drawing.Point(8, 8)
        Me.gbxFindL.Name = "gbxFindL"
        Me.gbxFindL.Size = New System.Drawing.Size(576, 64)
        Me.gbxFindL.TabIndex = 1
        Me.gbxFindL.TabStop = False
        Me.gbxFindL.Text = "Look up lyrics according to"
        '
        'txtPartL
        '
        Me.txtPartL.BackColor = System.Drawing.Color.FloralWhite
        Me.txtPartL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPartL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPartL.Location = New System.Drawing.Point(384, 32)
        Me.txtPartL.MaxLength = 255
        Me.txtPartL.Name = "txtPartL"
        Me.txtPartL.Size = New System.Drawing.Size(112, 21)
        Me.txtPartL.TabIndex = 3
        '
        'cboLinguaL
        '
        Me.cboLinguaL.BackColor = System.Drawing.Color.FloralWhite
        Me.cboLinguaL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboLinguaL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cboLinguaL.Location = New System.Drawing.Point(272, 32)
        Me.cboLinguaL.Name = "cboLinguaL"
        Me.cboLinguaL.Size = New System.Drawing.Size(112, 23)
        Me.cboLinguaL.TabIndex = 2
        '
        'cmdFindL
        '
        Me.cmdFindL.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdFindL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFindL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdFindL.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdFindL.Location = New System.Drawing.Point(480, 7)
        Me.cmdFindL.Name = "cmdFindL"
        Me.cmdFindL.Size = New System.Drawing.Size(95, 22)
        Me.cmdFindL.TabIndex = 5
        Me.cmdFindL.Text = "Find"
        Me.cmdFindL.UseVisualStyleBackColor = False
        '
        'lblPartL
        '
        Me.lblPartL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblPartL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPartL.ForeColor = System.Drawing.Color.Chocolate
        Me.lblPartL.Location = New System.Drawing.Point(392, 18)
        Me.lblPartL.Name = "lblPartL"
        Me.lblPartL.Size = New System.Drawing.Size(96, 16)
        Me.lblPartL.TabIndex = 9
        Me.lblPartL.Text = "text in lyric"
        '
        'lblLinguaL
        '
        Me.lblLinguaL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblLinguaL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblLinguaL.ForeColor = System.Drawing.Color.Chocolate
        Me.lblLinguaL.Location = New System.Drawing.Point(280, 18)
        Me.lblLinguaL.Name = "lblLinguaL"
        Me.lblLinguaL.Size = New System.Drawing.Size(120, 16)
        Me.lblLinguaL.TabIndex = 6
        Me.lblLinguaL.Text = "language"
        '
        'cboSongL
        '
        Me.cboSongL.BackColor = System.Drawing.Color.FloralWhite
        Me.cboSongL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboSongL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cboSongL.Location = New System.Drawing.Point(136, 32)
        Me.cboSongL.Name = "cboSongL"
        Me.cboSongL.Size = New System.Drawing.Size(136, 23)
        Me.cboSongL.TabIndex = 1
        '
        'cboSerNumL
        '
        Me.cboSerNumL.BackColor = System.Drawing.Color.FloralWhite
        Me.cboSerNumL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboSerNumL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cboSerNumL.Location = New System.Drawing.Point(0, 32)
        Me.cboSerNumL.Name = "cboSerNumL"
        Me.cboSerNumL.Size = New System.Drawing.Size(136, 23)
        Me.cboSerNumL.TabIndex = 0
        '
        'lblSerNumL
        '
        Me.lblSerNumL.FlatStyle = System.Windows.Forms.FlatStyle.System
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

#End Region

End Class
