#Region "Imports"
Imports System.Media
Imports System.Data.OleDb
Imports System.Text
Imports System.Security.Cryptography
#End Region

Partial Public Class frmMain : Inherits System.Windows.Forms.Form

#Region " Code generované pomocí Návrháře Windows Forms "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lblSerNumL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSerNumL.ForeColor = System.Drawing.Color.Chocolate
        Me.lblSerNumL.Location = New System.Drawing.Point(8, 18)
        Me.lblSerNumL.Name = "lblSerNumL"
        Me.lblSerNumL.Size = New System.Drawing.Size(112, 16)
        Me.lblSerNumL.TabIndex = 4
        Me.lblSerNumL.Text = "disc number"
        Me.lblSongL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblSongL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSongL.ForeColor = System.Drawing.Color.Chocolate
        Me.lblSongL.Location = New System.Drawing.Point(144, 18)
        Me.lblSongL.Name = "lblSongL"
        Me.lblSongL.Size = New System.Drawing.Size(120, 16)
        Me.lblSongL.TabIndex = 5
        Me.lblSongL.Text = "song"
        Me.chkRelation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkRelation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkRelation.Location = New System.Drawing.Point(502, 27)
        Me.chkRelation.Name = "chkRelation"
        Me.chkRelation.Size = New System.Drawing.Size(68, 32)
        Me.chkRelation.TabIndex = 4
        Me.chkRelation.Text = "without relation"
        Me.dgtbcOwner.Format = ""
        Me.dgtbcOwner.FormatInfo = Nothing
        Me.dgtbcOwner.HeaderText = "Owner"
        Me.dgtbcOwner.MappingName = "Owner"
        Me.dgtbcOwner.Width = 150
        Me.dgOwners.BackgroundColor = System.Drawing.Color.FloralWhite
        Me.dgOwners.CaptionBackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dgOwners.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgOwners.CaptionForeColor = System.Drawing.Color.Chocolate
        Me.dgOwners.DataMember = ""
        Me.dgOwners.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgOwners.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgOwners.Location = New System.Drawing.Point(16, 24)
        Me.dgOwners.Name = "dgOwners"
        Me.dgOwners.RowHeaderWidth = 20
        Me.dgOwners.Size = New System.Drawing.Size(544, 240)
        Me.dgOwners.TabIndex = 0
        Me.dgOwners.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.dgtsOwners})
        Me.dgtsOwners.DataGrid = Me.dgOwners
        Me.dgtsOwners.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgtsOwners.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.dgtbcOwner, Me.dgtbcContact})
        Me.dgtsOwners.GridLineColor = System.Drawing.Color.NavajoWhite
        Me.dgtsOwners.HeaderBackColor = System.Drawing.Color.NavajoWhite
        Me.dgtsOwners.HeaderForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgtsOwners.LinkColor = System.Drawing.Color.NavajoWhite
        Me.dgtsOwners.MappingName = "Owners"
        Me.dgtsOwners.RowHeaderWidth = 20
        Me.dgtsOwners.SelectionBackColor = System.Drawing.Color.Chocolate
        Me.cmdRemoveO.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdRemoveO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRemoveO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdRemoveO.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdRemoveO.Location = New System.Drawing.Point(96, 0)
        Me.cmdRemoveO.Name = "cmdRemoveO"
        Me.cmdRemoveO.Size = New System.Drawing.Size(95, 22)
        Me.cmdRemoveO.TabIndex = 4
        Me.cmdRemoveO.Text = "Remove"
        Me.ttp.SetToolTip(Me.cmdRemoveO, "Remove selected owner.")
        Me.cmdRemoveO.UseVisualStyleBackColor = False
        Me.txtTitle2.BackColor = System.Drawing.Color.FloralWhite
        Me.txtTitle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTitle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTitle2.Location = New System.Drawing.Point(385, 40)
        Me.txtTitle2.MaxLength = 255
        Me.txtTitle2.Name = "txtTitle2"
        Me.txtTitle2.Size = New System.Drawing.Size(189, 21)
        Me.txtTitle2.TabIndex = 4
        Me.txtTitle1.BackColor = System.Drawing.Color.FloralWhite
        Me.txtTitle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTitle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTitle1.Location = New System.Drawing.Point(2, 40)
        Me.txtTitle1.MaxLength = 255
        Me.txtTitle1.Name = "txtTitle1"
        Me.txtTitle1.Size = New System.Drawing.Size(190, 21)
        Me.txtTitle1.TabIndex = 3
        Me.txtTitle1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cboLingua1.BackColor = System.Drawing.Color.FloralWhite
        Me.cboLingua1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLingua1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboLingua1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cboLingua1.ItemHeight = 13
        Me.cboLingua1.Location = New System.Drawing.Point(192, 40)
        Me.cboLingua1.Name = "cboLingua1"
        Me.cboLingua1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboLingua1.Size = New System.Drawing.Size(96, 21)
        Me.cboLingua1.TabIndex = 0
        Me.lblLingua1.BackColor = System.Drawing.SystemColors.Window
        Me.lblLingua1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblLingua1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblLingua1.ForeColor = System.Drawing.Color.Chocolate
        Me.lblLingua1.Location = New System.Drawing.Point(192, 26)
        Me.lblLingua1.Name = "lblLingua1"
        Me.lblLingua1.Size = New System.Drawing.Size(96, 16)
        Me.lblLingua1.TabIndex = 6
        Me.lblLingua1.Text = "language  "
        Me.lblLingua1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.cmdSaveO.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdSaveO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSaveO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdSaveO.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdSaveO.Location = New System.Drawing.Point(0, 0)
        Me.cmdSaveO.Name = "cmdSaveO"
        Me.cmdSaveO.Size = New System.Drawing.Size(95, 22)
        Me.cmdSaveO.TabIndex = 1
        Me.cmdSaveO.Text = "Save"
        Me.ttp.SetToolTip(Me.cmdSaveO, "Save owners.")
        Me.cmdSaveO.UseVisualStyleBackColor = False
        Me.cmdBackO.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdBackO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBackO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdBackO.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdBackO.Location = New System.Drawing.Point(384, 0)
        Me.cmdBackO.Name = "cmdBackO"
        Me.cmdBackO.Size = New System.Drawing.Size(95, 22)
        Me.cmdBackO.TabIndex = 2
        Me.cmdBackO.Text = "Back"
        Me.ttp.SetToolTip(Me.cmdBackO, "Go to previous album on album list.")
        Me.cmdBackO.UseVisualStyleBackColor = False
        Me.cboLingua2.BackColor = System.Drawing.Color.FloralWhite
        Me.cboLingua2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLingua2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboLingua2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cboLingua2.ItemHeight = 13
        Me.cboLingua2.Location = New System.Drawing.Point(288, 40)
        Me.cboLingua2.Name = "cboLingua2"
        Me.cboLingua2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboLingua2.Size = New System.Drawing.Size(96, 21)
        Me.cboLingua2.TabIndex = 1
        Me.cmdNextO.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdNextO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNextO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdNextO.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdNextO.Location = New System.Drawing.Point(480, 0)
        Me.cmdNextO.Name = "cmdNextO"
        Me.cmdNextO.Size = New System.Drawing.Size(95, 22)
        Me.cmdNextO.TabIndex = 3
        Me.cmdNextO.Text = "Next"
        Me.ttp.SetToolTip(Me.cmdNextO, "Go to next album on album list.")
        Me.cmdNextO.UseVisualStyleBackColor = False
        Me.lblTitle1.BackColor = System.Drawing.SystemColors.Window
        Me.lblTitle1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblTitle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTitle1.ForeColor = System.Drawing.Color.Chocolate
        Me.lblTitle1.Location = New System.Drawing.Point(8, 26)
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Size = New System.Drawing.Size(184, 16)
        Me.lblTitle1.TabIndex = 27
        Me.lblTitle1.Text = "title   "
        Me.lblTitle1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gbxLyric1.BackColor = System.Drawing.SystemColors.Window
        Me.gbxLyric1.Controls.Add(Me.txtTitle2)
        Me.gbxLyric1.Controls.Add(Me.cboLingua2)
        Me.gbxLyric1.Controls.Add(Me.txtTitle1)
        Me.gbxLyric1.Controls.Add(Me.cboLingua1)
        Me.gbxLyric1.Controls.Add(Me.lblLingua1)
        Me.gbxLyric1.Controls.Add(Me.lblTitle1)
        Me.gbxLyric1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbxLyric1.ForeColor = System.Drawing.Color.Chocolate
        Me.gbxLyric1.Location = New System.Drawing.Point(8, 8)
        Me.gbxLyric1.Name = "gbxLyric1"
        Me.gbxLyric1.Size = New System.Drawing.Size(576, 72)
        Me.gbxLyric1.TabIndex = 0
        Me.gbxLyric1.TabStop = False
        Me.gbxLyric1.Text = "Lyric and its translations"
        Me.tbpLyric.BackColor = System.Drawing.Color.White
        Me.tbpLyric.Controls.Add(Me.gbxLyric1)
        Me.tbpLyric.Controls.Add(Me.gbxLyric2)
        Me.tbpLyric.Location = New System.Drawing.Point(4, 24)
        Me.tbpLyric.Name = "tbpLyric"
        Me.tbpLyric.Size = New System.Drawing.Size(592, 340)
        Me.tbpLyric.TabIndex = 4
        Me.tbpLyric.Text = "Lyric     "
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = resources.GetString("OleDbUpdateCommand3.CommandText")
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Contact", System.Data.OleDb.OleDbType.VarWChar, 0, "Contact"), New System.Data.OleDb.OleDbParameter("Owner", System.Data.OleDb.OleDbType.VarWChar, 0, "Owner"), New System.Data.OleDb.OleDbParameter("SerNum", System.Data.OleDb.OleDbType.VarWChar, 0, "SerNum"), New System.Data.OleDb.OleDbParameter("IsNull_Contact", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Contact", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Contact", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Contact", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Owner", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Owner", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Owner", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Owner", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_SerNum", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SerNum", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SerNum", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SerNum", System.Data.DataRowVersion.Original, Nothing)})
        '
        'adapterBarvy
        '
        Me.adapterBarvy.DeleteCommand = Me.OleDbDeleteCommand8
        Me.adapterBarvy.InsertCommand = Me.OleDbInsertCommand8
        Me.adapterBarvy.SelectCommand = Me.OleDbSelectCommand8
        Me.adapterBarvy.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Barvy", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BackgroundColor", "BackgroundColor"), New System.Data.Common.DataColumnMapping("BoxColor", "BoxColor"), New System.Data.Common.DataColumnMapping("ButtonColor", "ButtonColor"), New System.Data.Common.DataColumnMapping("CellColor", "CellColor"), New System.Data.Common.DataColumnMapping("DisabledColor", "DisabledColor"), New System.Data.Common.DataColumnMapping("FontBoxColor", "FontBoxColor"), New System.Data.Common.DataColumnMapping("FontButtonColor", "FontButtonColor"), New System.Data.Common.DataColumnMapping("FontCellColor", "FontCellColor"), New System.Data.Common.DataColumnMapping("FontFrameColor", "FontFrameColor"), New System.Data.Common.DataColumnMapping("FontSelectionColor", "FontSelectionColor"), New System.Data.Common.DataColumnMapping("FontWindowColor", "FontWindowColor"), New System.Data.Common.DataColumnMapping("FrameColor", "FrameColor"), New System.Data.Common.DataColumnMapping("SelectionColor", "SelectionColor"), New System.Data.Common.DataColumnMapping("Title", "Title"), New System.Data.Common.DataColumnMapping("WindowColor", "WindowColor")})})
        Me.adapterBarvy.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = resources.GetString("OleDbDeleteCommand8.CommandText")
        Me.OleDbDeleteCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IsNull_BackgroundColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "BackgroundColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_BackgroundColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BackgroundColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_BoxColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "BoxColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_BoxColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BoxColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_ButtonColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ButtonColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ButtonColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ButtonColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_CellColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CellColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_CellColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CellColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_DisabledColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DisabledColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_DisabledColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DisabledColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_FontBoxColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FontBoxColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_FontBoxColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FontBoxColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_FontButtonColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FontButtonColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_FontButtonColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FontButtonColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_FontCellColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FontCellColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_FontCellColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FontCellColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_FontFrameColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FontFrameColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_FontFrameColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FontFrameColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_FontSelectionColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FontSelectionColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_FontSelectionColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FontSelectionColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_FontWindowColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FontWindowColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_FontWindowColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FontWindowColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_FrameColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FrameColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_FrameColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FrameColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_SelectionColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SelectionColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SelectionColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SelectionColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Title", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Title", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_WindowColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WindowColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_WindowColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WindowColor", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = resources.GetString("OleDbInsertCommand8.CommandText")
        Me.OleDbInsertCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BackgroundColor", System.Data.OleDb.OleDbType.[Integer], 0, "BackgroundColor"), New System.Data.OleDb.OleDbParameter("BoxColor", System.Data.OleDb.OleDbType.[Integer], 0, "BoxColor"), New System.Data.OleDb.OleDbParameter("ButtonColor", System.Data.OleDb.OleDbType.[Integer], 0, "ButtonColor"), New System.Data.OleDb.OleDbParameter("CellColor", System.Data.OleDb.OleDbType.[Integer], 0, "CellColor"), New System.Data.OleDb.OleDbParameter("DisabledColor", System.Data.OleDb.OleDbType.[Integer], 0, "DisabledColor"), New System.Data.OleDb.OleDbParameter("FontBoxColor", System.Data.OleDb.OleDbType.[Integer], 0, "FontBoxColor"), New System.Data.OleDb.OleDbParameter("FontButtonColor", System.Data.OleDb.OleDbType.[Integer], 0, "FontButtonColor"), New System.Data.OleDb.OleDbParameter("FontCellColor", System.Data.OleDb.OleDbType.[Integer], 0, "FontCellColor"), New System.Data.OleDb.OleDbParameter("FontFrameColor", System.Data.OleDb.OleDbType.[Integer], 0, "FontFrameColor"), New System.Data.OleDb.OleDbParameter("FontSelectionColor", System.Data.OleDb.OleDbType.[Integer], 0, "FontSelectionColor"), New System.Data.OleDb.OleDbParameter("FontWindowColor", System.Data.OleDb.OleDbType.[Integer], 0, "FontWindowColor"), New System.Data.OleDb.OleDbParameter("FrameColor", System.Data.OleDb.OleDbType.[Integer], 0, "FrameColor"), New System.Data.OleDb.OleDbParameter("SelectionColor", System.Data.OleDb.OleDbType.[Integer], 0, "SelectionColor"), New System.Data.OleDb.OleDbParameter("Title", System.Data.OleDb.OleDbType.VarWChar, 0, "Title"), New System.Data.OleDb.OleDbParameter("WindowColor", System.Data.OleDb.OleDbType.[Integer], 0, "WindowColor")})
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = resources.GetString("OleDbSelectCommand8.CommandText")
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = resources.GetString("OleDbUpdateCommand8.CommandText")
        Me.OleDbUpdateCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BackgroundColor", System.Data.OleDb.OleDbType.[Integer], 0, "BackgroundColor"), New System.Data.OleDb.OleDbParameter("BoxColor", System.Data.OleDb.OleDbType.[Integer], 0, "BoxColor"), New System.Data.OleDb.OleDbParameter("ButtonColor", System.Data.OleDb.OleDbType.[Integer], 0, "ButtonColor"), New System.Data.OleDb.OleDbParameter("CellColor", System.Data.OleDb.OleDbType.[Integer], 0, "CellColor"), New System.Data.OleDb.OleDbParameter("DisabledColor", System.Data.OleDb.OleDbType.[Integer], 0, "DisabledColor"), New System.Data.OleDb.OleDbParameter("FontBoxColor", System.Data.OleDb.OleDbType.[Integer], 0, "FontBoxColor"), New System.Data.OleDb.OleDbParameter("FontButtonColor", System.Data.OleDb.OleDbType.[Integer], 0, "FontButtonColor"), New System.Data.OleDb.OleDbParameter("FontCellColor", System.Data.OleDb.OleDbType.[Integer], 0, "FontCellColor"), New System.Data.OleDb.OleDbParameter("FontFrameColor", System.Data.OleDb.OleDbType.[Integer], 0, "FontFrameColor"), New System.Data.OleDb.OleDbParameter("FontSelectionColor", System.Data.OleDb.OleDbType.[Integer], 0, "FontSelectionColor"), New System.Data.OleDb.OleDbParameter("FontWindowColor", System.Data.OleDb.OleDbType.[Integer], 0, "FontWindowColor"), New System.Data.OleDb.OleDbParameter("FrameColor", System.Data.OleDb.OleDbType.[Integer], 0, "FrameColor"), New System.Data.OleDb.OleDbParameter("SelectionColor", System.Data.OleDb.OleDbType.[Integer], 0, "SelectionColor"), New System.Data.OleDb.OleDbParameter("Title", System.Data.OleDb.OleDbType.VarWChar, 0, "Title"), New System.Data.OleDb.OleDbParameter("WindowColor", System.Data.OleDb.OleDbType.[Integer], 0, "WindowColor"), New System.Data.OleDb.OleDbParameter("IsNull_BackgroundColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "BackgroundColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_BackgroundColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BackgroundColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_BoxColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "BoxColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_BoxColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BoxColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_ButtonColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ButtonColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ButtonColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ButtonColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_CellColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CellColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_CellColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CellColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_DisabledColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DisabledColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_DisabledColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DisabledColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_FontBoxColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FontBoxColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_FontBoxColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FontBoxColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_FontButtonColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FontButtonColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_FontButtonColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FontButtonColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_FontCellColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FontCellColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_FontCellColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FontCellColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_FontFrameColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FontFrameColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_FontFrameColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FontFrameColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_FontSelectionColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FontSelectionColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_FontSelectionColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FontSelectionColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_FontWindowColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FontWindowColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_FontWindowColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FontWindowColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_FrameColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FrameColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_FrameColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FrameColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_SelectionColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SelectionColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SelectionColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SelectionColor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Title", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Title", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_WindowColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WindowColor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_WindowColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WindowColor", System.Data.DataRowVersion.Original, Nothing)})
        '
        'TimerMusic
        '
        Me.TimerMusic.Interval = 1000
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO `Owners` (`Contact`, `Owner`, `SerNum`) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Contact", System.Data.OleDb.OleDbType.VarWChar, 0, "Contact"), New System.Data.OleDb.OleDbParameter("Owner", System.Data.OleDb.OleDbType.VarWChar, 0, "Owner"), New System.Data.OleDb.OleDbParameter("SerNum", System.Data.OleDb.OleDbType.VarWChar, 0, "SerNum")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT Contact, ID, Owner, SerNum FROM Owners"
        '
        'adapterOwners
        '
        Me.adapterOwners.DeleteCommand = Me.OleDbDeleteCommand3
        Me.adapterOwners.InsertCommand = Me.OleDbInsertCommand3
        Me.adapterOwners.SelectCommand = Me.OleDbSelectCommand3
        Me.adapterOwners.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Owners", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Contact", "Contact"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Owner", "Owner"), New System.Data.Common.DataColumnMapping("SerNum", "SerNum")})})
        Me.adapterOwners.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM `Owners` WHERE (((? = 1 AND `Contact` IS NULL) OR (`Contact` = ?)) A" & _
        "ND (`ID` = ?) AND ((? = 1 AND `Owner` IS NULL) OR (`Owner` = ?)) AND ((? = 1 AND" & _
        " `SerNum` IS NULL) OR (`SerNum` = ?)))"
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IsNull_Contact", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Contact", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Contact", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Contact", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Owner", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Owner", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Owner", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Owner", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_SerNum", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SerNum", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SerNum", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SerNum", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("heslo", System.Data.OleDb.OleDbType.VarWChar, 0, "heslo"), New System.Data.OleDb.OleDbParameter("kontakt", System.Data.OleDb.OleDbType.VarWChar, 0, "kontakt"), New System.Data.OleDb.OleDbParameter("poznamka", System.Data.OleDb.OleDbType.VarWChar, 0, "poznamka"), New System.Data.OleDb.OleDbParameter("stavba", System.Data.OleDb.OleDbType.[Integer], 0, "stavba"), New System.Data.OleDb.OleDbParameter("tema", System.Data.OleDb.OleDbType.VarWChar, 0, "tema"), New System.Data.OleDb.OleDbParameter("umelec", System.Data.OleDb.OleDbType.VarWChar, 0, "umelec"), New System.Data.OleDb.OleDbParameter("uvod", System.Data.OleDb.OleDbType.LongVarBinary, 0, "uvod"), New System.Data.OleDb.OleDbParameter("verze", System.Data.OleDb.OleDbType.[Integer], 0, "verze"), New System.Data.OleDb.OleDbParameter("zakladatel", System.Data.OleDb.OleDbType.VarWChar, 0, "zakladatel"), New System.Data.OleDb.OleDbParameter("zalozeno", System.Data.OleDb.OleDbType.[Date], 0, "zalozeno"), New System.Data.OleDb.OleDbParameter("zmeneno", System.Data.OleDb.OleDbType.[Date], 0, "zmeneno"), New System.Data.OleDb.OleDbParameter("IsNull_heslo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "heslo", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_heslo", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "heslo", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_kontakt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "kontakt", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_kontakt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "kontakt", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_poznamka", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "poznamka", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_poznamka", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "poznamka", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_stavba", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "stavba", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_stavba", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "stavba", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_tema", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tema", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_tema", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "tema", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_umelec", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "umelec", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_umelec", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "umelec", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_verze", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "verze", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_verze", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "verze", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zakladatel", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zakladatel", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_zalozeno", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "zalozeno", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_zalozeno", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zalozeno", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_zmeneno", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "zmeneno", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_zmeneno", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zmeneno", System.Data.DataRowVersion.Original, Nothing)})
        '
        'adapterBiography
        '
        Me.adapterBiography.DeleteCommand = Me.OleDbDeleteCommand7
        Me.adapterBiography.InsertCommand = Me.OleDbInsertCommand7
        Me.adapterBiography.SelectCommand = Me.OleDbSelectCommand7
        Me.adapterBiography.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Biography", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Author", "Author"), New System.Data.Common.DataColumnMapping("Bio", "Bio"), New System.Data.Common.DataColumnMapping("IDb", "IDb"), New System.Data.Common.DataColumnMapping("Num", "Num"), New System.Data.Common.DataColumnMapping("Title", "Title")})})
        Me.adapterBiography.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM `Biography` WHERE (((? = 1 AND `Author` IS NULL) OR (`Author` = ?)) " & _
        "AND (`IDb` = ?) AND ((? = 1 AND `Num` IS NULL) OR (`Num` = ?)) AND ((? = 1 AND `" & _
        "Title` IS NULL) OR (`Title` = ?)))"
        Me.OleDbDeleteCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IsNull_Author", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Author", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Author", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Author", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_IDb", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDb", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Num", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Num", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Num", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Num", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Title", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Title", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Title", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Title", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO `Biography` (`Author`, `Bio`, `Num`, `Title`) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Author", System.Data.OleDb.OleDbType.VarWChar, 0, "Author"), New System.Data.OleDb.OleDbParameter("Bio", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Bio"), New System.Data.OleDb.OleDbParameter("Num", System.Data.OleDb.OleDbType.[Integer], 0, "Num"), New System.Data.OleDb.OleDbParameter("Title", System.Data.OleDb.OleDbType.VarWChar, 0, "Title")})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT Author, Bio, IDb, Num, Title FROM Biography"
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = resources.GetString("OleDbUpdateCommand7.CommandText")
        Me.OleDbUpdateCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Author", System.Data.OleDb.OleDbType.VarWChar, 0, "Author"), New System.Data.OleDb.OleDbParameter("Bio", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Bio"), New System.Data.OleDb.OleDbParameter("Num", System.Data.OleDb.OleDbType.[Integer], 0, "Num"), New System.Data.OleDb.OleDbParameter("Title", System.Data.OleDb.OleDbType.VarWChar, 0, "Title"), New System.Data.OleDb.OleDbParameter("IsNull_Author", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Author", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Author", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Author", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_IDb", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDb", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Num", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Num", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Num", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Num", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Title", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Title", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Title", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Title", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO `Main` (`heslo`, `kontakt`, `poznamka`, `stavba`, `tema`, `umelec`, " & _
        "`uvod`, `verze`, `zakladatel`, `zalozeno`, `zmeneno`) VALUES (?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("heslo", System.Data.OleDb.OleDbType.VarWChar, 0, "heslo"), New System.Data.OleDb.OleDbParameter("kontakt", System.Data.OleDb.OleDbType.VarWChar, 0, "kontakt"), New System.Data.OleDb.OleDbParameter("poznamka", System.Data.OleDb.OleDbType.VarWChar, 0, "poznamka"), New System.Data.OleDb.OleDbParameter("stavba", System.Data.OleDb.OleDbType.[Integer], 0, "stavba"), New System.Data.OleDb.OleDbParameter("tema", System.Data.OleDb.OleDbType.VarWChar, 0, "tema"), New System.Data.OleDb.OleDbParameter("umelec", System.Data.OleDb.OleDbType.VarWChar, 0, "umelec"), New System.Data.OleDb.OleDbParameter("uvod", System.Data.OleDb.OleDbType.LongVarBinary, 0, "uvod"), New System.Data.OleDb.OleDbParameter("verze", System.Data.OleDb.OleDbType.[Integer], 0, "verze"), New System.Data.OleDb.OleDbParameter("zakladatel", System.Data.OleDb.OleDbType.VarWChar, 0, "zakladatel"), New System.Data.OleDb.OleDbParameter("zalozeno", System.Data.OleDb.OleDbType.[Date], 0, "zalozeno"), New System.Data.OleDb.OleDbParameter("zmeneno", System.Data.OleDb.OleDbType.[Date], 0, "zmeneno")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT     heslo, kontakt, poznamka, stavba, tema, umelec, uvod, verze, zakladate" & _
        "l, zalozeno, zmeneno" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         Main"
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.tbpDatabase)
        Me.TabControl.Controls.Add(Me.tbpAdmin)
        Me.TabControl.Controls.Add(Me.tbpFindA)
        Me.TabControl.Controls.Add(Me.tbpAlbum)
        Me.TabControl.Controls.Add(Me.tbpFindL)
        Me.TabControl.Controls.Add(Me.tbpLyric)
        Me.TabControl.Controls.Add(Me.tbpBand)
        Me.TabControl.Controls.Add(Me.tbpBio)
        Me.TabControl.Controls.Add(Me.tbpAbout)
        Me.TabControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TabControl.Location = New System.Drawing.Point(0, 24)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.Padding = New System.Drawing.Point(10, 3)
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(600, 368)
        Me.TabControl.TabIndex = 4
        '
        'tbpDatabase
        '
        Me.tbpDatabase.BackColor = System.Drawing.Color.White
        Me.tbpDatabase.Controls.Add(Me.picOpen)
        Me.tbpDatabase.Controls.Add(Me.panDbase)
        Me.tbpDatabase.Controls.Add(Me.lvwDatabase)
        Me.tbpDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tbpDatabase.Location = New System.Drawing.Point(4, 24)
        Me.tbpDatabase.Name = "tbpDatabase"
        Me.tbpDatabase.Size = New System.Drawing.Size(592, 340)
        Me.tbpDatabase.TabIndex = 0
        Me.tbpDatabase.Text = "Database"
        '
        'picOpen
        '
        Me.picOpen.BackColor = System.Drawing.Color.NavajoWhite
        Me.picOpen.Location = New System.Drawing.Point(0, 40)
        Me.picOpen.Name = "picOpen"
        Me.picOpen.Size = New System.Drawing.Size(144, 16)
        Me.picOpen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOpen.TabIndex = 9
        Me.picOpen.TabStop = False
        Me.picOpen.Visible = False
        '
        'panDbase
        '
        Me.panDbase.BackColor = System.Drawing.Color.White
        Me.panDbase.Controls.Add(Me.cmdCreate)
        Me.panDbase.Controls.Add(Me.cmdDel)
        Me.panDbase.Controls.Add(Me.cmdCopy)
        Me.panDbase.Controls.Add(Me.cmdConvert)
        Me.panDbase.Controls.Add(Me.cmdAddFrom)
        Me.panDbase.Controls.Add(Me.cmdOpen)
        Me.panDbase.Controls.Add(Me.cmdMerge)
        Me.panDbase.Location = New System.Drawing.Point(464, 8)
        Me.panDbase.Name = "panDbase"
        Me.panDbase.Size = New System.Drawing.Size(120, 328)
        Me.panDbase.TabIndex = 8
        '
        'cmdCreate
        '
        Me.cmdCreate.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdCreate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdCreate.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdCreate.Location = New System.Drawing.Point(8, 70)
        Me.cmdCreate.Name = "cmdCreate"
    End Sub

#End Region

End Class
