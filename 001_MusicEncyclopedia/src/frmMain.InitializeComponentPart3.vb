Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
    
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.cmdCreate.Size = New System.Drawing.Size(104, 25)
        Me.cmdCreate.TabIndex = 2
        Me.cmdCreate.Text = "Create"
        Me.ttp.SetToolTip(Me.cmdCreate, "Create new database of music artist.")
        Me.cmdCreate.UseVisualStyleBackColor = False
        Me.cmdDel.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdDel.Enabled = False
        Me.cmdDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdDel.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdDel.Location = New System.Drawing.Point(8, 230)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.Size = New System.Drawing.Size(104, 25)
        Me.cmdDel.TabIndex = 7
        Me.cmdDel.Text = "Delete"
        Me.ttp.SetToolTip(Me.cmdDel, "Delete selected database permanently.")
        Me.cmdDel.UseVisualStyleBackColor = False
        Me.cmdCopy.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdCopy.Enabled = False
        Me.cmdCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdCopy.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdCopy.Location = New System.Drawing.Point(8, 150)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(104, 25)
        Me.cmdCopy.TabIndex = 4
        Me.cmdCopy.Text = "Copy to..."
        Me.ttp.SetToolTip(Me.cmdCopy, "Backup selected database to a destination.")
        Me.cmdCopy.UseVisualStyleBackColor = False
        Me.cmdConvert.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdConvert.Enabled = False
        Me.cmdConvert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdConvert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdConvert.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdConvert.Location = New System.Drawing.Point(8, 190)
        Me.cmdConvert.Name = "cmdConvert"
        Me.cmdConvert.Size = New System.Drawing.Size(104, 25)
        Me.cmdConvert.TabIndex = 5
        Me.cmdConvert.Text = "Convert"
        Me.ttp.SetToolTip(Me.cmdConvert, "Convert old selected database to new one.")
        Me.cmdConvert.UseVisualStyleBackColor = False
        Me.cmdAddFrom.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdAddFrom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAddFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAddFrom.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdAddFrom.Location = New System.Drawing.Point(8, 110)
        Me.cmdAddFrom.Name = "cmdAddFrom"
        Me.cmdAddFrom.Size = New System.Drawing.Size(104, 25)
        Me.cmdAddFrom.TabIndex = 3
        Me.cmdAddFrom.Text = "Add from..."
        Me.ttp.SetToolTip(Me.cmdAddFrom, "Add database to list from a location.")
        Me.cmdAddFrom.UseVisualStyleBackColor = False
        Me.cmdOpen.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdOpen.Enabled = False
        Me.cmdOpen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdOpen.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdOpen.Location = New System.Drawing.Point(8, 30)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(104, 25)
        Me.cmdOpen.TabIndex = 1
        Me.cmdOpen.Text = "Open"
        Me.ttp.SetToolTip(Me.cmdOpen, "Open access to selected database.")
        Me.cmdOpen.UseVisualStyleBackColor = False
        Me.cmdMerge.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdMerge.Enabled = False
        Me.cmdMerge.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdMerge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdMerge.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdMerge.Location = New System.Drawing.Point(8, 270)
        Me.cmdMerge.Name = "cmdMerge"
        Me.cmdMerge.Size = New System.Drawing.Size(104, 25)
        Me.cmdMerge.TabIndex = 8
        Me.cmdMerge.Text = "Merge"
        Me.ttp.SetToolTip(Me.cmdMerge, "Transfer new data from open database to selected database.")
        Me.cmdMerge.UseVisualStyleBackColor = False
        Me.lvwDatabase.BackColor = System.Drawing.Color.FloralWhite
        Me.lvwDatabase.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chdName, Me.chdState, Me.chdBuild, Me.chdDate, Me.chdAutor, Me.chdContact, Me.chdSize})
        Me.lvwDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lvwDatabase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lvwDatabase.FullRowSelect = True
        Me.lvwDatabase.HideSelection = False
        Me.lvwDatabase.LabelWrap = False
        Me.lvwDatabase.Location = New System.Drawing.Point(8, 8)
        Me.lvwDatabase.MultiSelect = False
        Me.lvwDatabase.Name = "lvwDatabase"
        Me.lvwDatabase.Size = New System.Drawing.Size(448, 328)
        Me.lvwDatabase.TabIndex = 0
        Me.lvwDatabase.UseCompatibleStateImageBehavior = False
        Me.lvwDatabase.View = System.Windows.Forms.View.Details
        Me.chdName.Text = "Name"
        Me.chdName.Width = 110
        Me.chdState.Text = "State"
        Me.chdState.Width = 50
        Me.chdBuild.Text = "Build"
        Me.chdBuild.Width = 50
        Me.chdDate.Text = "Build date"
        Me.chdDate.Width = 140
        Me.chdAutor.Text = "Founder"
        Me.chdAutor.Width = 100
        Me.chdContact.Text = "Contact"
        Me.chdContact.Width = 150
        Me.chdSize.Text = "Size"
        Me.chdSize.Width = 70
        Me.tbpAdmin.BackColor = System.Drawing.Color.White
        Me.tbpAdmin.Controls.Add(Me.picUvod)
        Me.tbpAdmin.Controls.Add(Me.gbxColors)
        Me.tbpAdmin.Controls.Add(Me.gbxAdmin)
        Me.tbpAdmin.Location = New System.Drawing.Point(4, 24)
        Me.tbpAdmin.Name = "tbpAdmin"
        Me.tbpAdmin.Size = New System.Drawing.Size(592, 340)
        Me.tbpAdmin.TabIndex = 2
        Me.tbpAdmin.Text = "Admin     "
        Me.picUvod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picUvod.Location = New System.Drawing.Point(270, 308)
        Me.picUvod.Name = "picUvod"
        Me.picUvod.Size = New System.Drawing.Size(48, 32)
        Me.picUvod.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picUvod.TabIndex = 24
        Me.picUvod.TabStop = False
        Me.picUvod.Visible = False
        Me.gbxColors.Controls.Add(Me.cmdDelCol)
        Me.gbxColors.Controls.Add(Me.lblNext)
        Me.gbxColors.Controls.Add(Me.lblFontCell)
        Me.gbxColors.Controls.Add(Me.lblBackground)
        Me.gbxColors.Controls.Add(Me.lblDisabledBox)
        Me.gbxColors.Controls.Add(Me.lblBackSelection)
        Me.gbxColors.Controls.Add(Me.lblFontFrame)
        Me.gbxColors.Controls.Add(Me.lblControls)
        Me.gbxColors.Controls.Add(Me.lblFont)
        Me.gbxColors.Controls.Add(Me.lblBack)
        Me.gbxColors.Controls.Add(Me.lblBackCell)
        Me.gbxColors.Controls.Add(Me.lblBackFrame)
        Me.gbxColors.Controls.Add(Me.lblFontSelection)
        Me.gbxColors.Controls.Add(Me.lblFontBox)
        Me.gbxColors.Controls.Add(Me.lblBackBox)
        Me.gbxColors.Controls.Add(Me.lblFontWindow)
        Me.gbxColors.Controls.Add(Me.lblFontButton)
        Me.gbxColors.Controls.Add(Me.lblBackButton)
        Me.gbxColors.Controls.Add(Me.lblBackWindow)
        Me.gbxColors.Controls.Add(Me.cmdButton)
        Me.gbxColors.Controls.Add(Me.txtColor)
        Me.gbxColors.Controls.Add(Me.Label5)
        Me.gbxColors.Controls.Add(Me.lblWindow)
        Me.gbxColors.Controls.Add(Me.lblTheme)
        Me.gbxColors.Controls.Add(Me.cboTheme)
        Me.gbxColors.Controls.Add(Me.dgColor)
        Me.gbxColors.Controls.Add(Me.Label3)
        Me.gbxColors.Controls.Add(Me.cmdSavCol)
        Me.gbxColors.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbxColors.ForeColor = System.Drawing.Color.Chocolate
        Me.gbxColors.Location = New System.Drawing.Point(296, 8)
        Me.gbxColors.Name = "gbxColors"
        Me.gbxColors.Size = New System.Drawing.Size(288, 320)
        Me.gbxColors.TabIndex = 25
        Me.gbxColors.TabStop = False
        Me.gbxColors.Text = "Colors"
        Me.cmdDelCol.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdDelCol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDelCol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdDelCol.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdDelCol.Location = New System.Drawing.Point(96, 7)
        Me.cmdDelCol.Name = "cmdDelCol"
        Me.cmdDelCol.Size = New System.Drawing.Size(95, 22)
        Me.cmdDelCol.TabIndex = 46
        Me.cmdDelCol.Text = "Remove"
        Me.ttp.SetToolTip(Me.cmdDelCol, "Delete selected theme.")
        Me.cmdDelCol.UseVisualStyleBackColor = False
        Me.lblNext.AutoSize = True
        Me.lblNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNext.ForeColor = System.Drawing.Color.Chocolate
        Me.lblNext.Location = New System.Drawing.Point(88, 88)
        Me.lblNext.Name = "lblNext"
        Me.lblNext.Size = New System.Drawing.Size(33, 13)
        Me.lblNext.TabIndex = 45
        Me.lblNext.Text = "Next"
        Me.lblFontCell.BackColor = System.Drawing.Color.FloralWhite
        Me.lblFontCell.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFontCell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblFontCell.Location = New System.Drawing.Point(48, 184)
        Me.lblFontCell.Name = "lblFontCell"
        Me.lblFontCell.Size = New System.Drawing.Size(32, 22)
        Me.lblFontCell.TabIndex = 44
        Me.lblFontCell.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblBackground.BackColor = System.Drawing.Color.FloralWhite
        Me.lblBackground.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBackground.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblBackground.Location = New System.Drawing.Point(88, 256)
        Me.lblBackground.Name = "lblBackground"
        Me.lblBackground.Size = New System.Drawing.Size(32, 22)
        Me.lblBackground.TabIndex = 43
        Me.lblBackground.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDisabledBox.BackColor = System.Drawing.Color.FloralWhite
        Me.lblDisabledBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDisabledBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDisabledBox.Location = New System.Drawing.Point(88, 144)
        Me.lblDisabledBox.Name = "lblDisabledBox"
        Me.lblDisabledBox.Size = New System.Drawing.Size(32, 22)
        Me.lblDisabledBox.TabIndex = 42
        Me.lblDisabledBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblBackSelection.BackColor = System.Drawing.Color.FloralWhite
        Me.lblBackSelection.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBackSelection.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblBackSelection.Location = New System.Drawing.Point(8, 216)
        Me.lblBackSelection.Name = "lblBackSelection"
        Me.lblBackSelection.Size = New System.Drawing.Size(32, 22)
        Me.lblBackSelection.TabIndex = 41
        Me.lblBackSelection.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFontFrame.BackColor = System.Drawing.Color.FloralWhite
        Me.lblFontFrame.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFontFrame.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblFontFrame.Location = New System.Drawing.Point(48, 256)
        Me.lblFontFrame.Name = "lblFontFrame"
        Me.lblFontFrame.Size = New System.Drawing.Size(32, 22)
        Me.lblFontFrame.TabIndex = 40
        Me.lblFontFrame.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblControls.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblControls.ForeColor = System.Drawing.Color.Chocolate
        Me.lblControls.Location = New System.Drawing.Point(136, 88)
        Me.lblControls.Name = "lblControls"
        Me.lblControls.Size = New System.Drawing.Size(128, 16)
        Me.lblControls.TabIndex = 38
        Me.lblControls.Text = "Controls"
        Me.lblFont.AutoSize = True
        Me.lblFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblFont.ForeColor = System.Drawing.Color.Chocolate
        Me.lblFont.Location = New System.Drawing.Point(48, 88)
        Me.lblFont.Name = "lblFont"
        Me.lblFont.Size = New System.Drawing.Size(32, 13)
        Me.lblFont.TabIndex = 37
        Me.lblFont.Text = "Font"
        Me.lblBack.AutoSize = True
        Me.lblBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblBack.ForeColor = System.Drawing.Color.Chocolate
        Me.lblBack.Location = New System.Drawing.Point(5, 88)
        Me.lblBack.Name = "lblBack"
        Me.lblBack.Size = New System.Drawing.Size(36, 13)
        Me.lblBack.TabIndex = 36
        Me.lblBack.Text = "Back"
        Me.lblBackCell.BackColor = System.Drawing.Color.FloralWhite
        Me.lblBackCell.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBackCell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblBackCell.Location = New System.Drawing.Point(8, 184)
        Me.lblBackCell.Name = "lblBackCell"
        Me.lblBackCell.Size = New System.Drawing.Size(32, 22)
        Me.lblBackCell.TabIndex = 35
        Me.lblBackCell.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblBackFrame.BackColor = System.Drawing.Color.FloralWhite
        Me.lblBackFrame.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBackFrame.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblBackFrame.Location = New System.Drawing.Point(8, 256)
        Me.lblBackFrame.Name = "lblBackFrame"
        Me.lblBackFrame.Size = New System.Drawing.Size(32, 22)
        Me.lblBackFrame.TabIndex = 34
        Me.lblBackFrame.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFontSelection.BackColor = System.Drawing.Color.FloralWhite
        Me.lblFontSelection.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFontSelection.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblFontSelection.Location = New System.Drawing.Point(48, 216)
        Me.lblFontSelection.Name = "lblFontSelection"
        Me.lblFontSelection.Size = New System.Drawing.Size(32, 22)
        Me.lblFontSelection.TabIndex = 33
        Me.lblFontSelection.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFontBox.BackColor = System.Drawing.Color.FloralWhite
        Me.lblFontBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFontBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblFontBox.Location = New System.Drawing.Point(48, 144)
        Me.lblFontBox.Name = "lblFontBox"
        Me.lblFontBox.Size = New System.Drawing.Size(32, 22)
        Me.lblFontBox.TabIndex = 32
        Me.lblFontBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblBackBox.BackColor = System.Drawing.Color.FloralWhite
        Me.lblBackBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBackBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblBackBox.Location = New System.Drawing.Point(8, 144)
        Me.lblBackBox.Name = "lblBackBox"
        Me.lblBackBox.Size = New System.Drawing.Size(32, 22)
        Me.lblBackBox.TabIndex = 31
        Me.lblBackBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFontWindow.BackColor = System.Drawing.Color.FloralWhite
        Me.lblFontWindow.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFontWindow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblFontWindow.Location = New System.Drawing.Point(48, 112)
        Me.lblFontWindow.Name = "lblFontWindow"
        Me.lblFontWindow.Size = New System.Drawing.Size(32, 22)
        Me.lblFontWindow.TabIndex = 30
        Me.lblFontWindow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFontButton.BackColor = System.Drawing.Color.FloralWhite
        Me.lblFontButton.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFontButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblFontButton.Location = New System.Drawing.Point(48, 288)
        Me.lblFontButton.Name = "lblFontButton"
        Me.lblFontButton.Size = New System.Drawing.Size(32, 22)
        Me.lblFontButton.TabIndex = 28
        Me.lblFontButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblBackButton.BackColor = System.Drawing.Color.FloralWhite
        Me.lblBackButton.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBackButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblBackButton.Location = New System.Drawing.Point(8, 288)
        Me.lblBackButton.Name = "lblBackButton"
        Me.lblBackButton.Size = New System.Drawing.Size(32, 22)
        Me.lblBackButton.TabIndex = 27
        Me.lblBackButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblBackWindow.BackColor = System.Drawing.Color.FloralWhite
        Me.lblBackWindow.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBackWindow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblBackWindow.Location = New System.Drawing.Point(8, 112)
        Me.lblBackWindow.Name = "lblBackWindow"
        Me.lblBackWindow.Size = New System.Drawing.Size(32, 22)
        Me.lblBackWindow.TabIndex = 26
        Me.lblBackWindow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdButton.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdButton.Location = New System.Drawing.Point(136, 288)
        Me.cmdButton.Name = "cmdButton"
        Me.cmdButton.Size = New System.Drawing.Size(144, 22)
        Me.cmdButton.TabIndex = 19
        Me.cmdButton.Text = "Button - Try colors"
        Me.ttp.SetToolTip(Me.cmdButton, "Use ready theme.")
        Me.cmdButton.UseVisualStyleBackColor = False
        Me.txtColor.BackColor = System.Drawing.Color.FloralWhite
        Me.txtColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtColor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtColor.Location = New System.Drawing.Point(136, 144)
        Me.txtColor.MaxLength = 30
        Me.txtColor.Name = "txtColor"
        Me.txtColor.ReadOnly = True
        Me.txtColor.Size = New System.Drawing.Size(144, 21)
        Me.txtColor.TabIndex = 18
        Me.txtColor.Text = "TextBox and ComboBox"
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.Location = New System.Drawing.Point(8, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(270, 1)
        Me.Label5.TabIndex = 17
        Me.Label5.Tag = "OUT"
        Me.lblWindow.BackColor = System.Drawing.Color.White
        Me.lblWindow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblWindow.ForeColor = System.Drawing.Color.Chocolate
        Me.lblWindow.Location = New System.Drawing.Point(136, 112)
        Me.lblWindow.Name = "lblWindow"
        Me.lblWindow.Size = New System.Drawing.Size(144, 16)
        Me.lblWindow.TabIndex = 16
        Me.lblWindow.Text = "Window, GroupBox, Label"
        Me.lblTheme.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTheme.ForeColor = System.Drawing.Color.Chocolate
        Me.lblTheme.Location = New System.Drawing.Point(24, 32)
        Me.lblTheme.Name = "lblTheme"
        Me.lblTheme.Size = New System.Drawing.Size(152, 16)
        Me.lblTheme.TabIndex = 14
        Me.lblTheme.Text = "Theme"
        Me.lblTheme.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cboTheme.BackColor = System.Drawing.Color.FloralWhite
        Me.cboTheme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTheme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboTheme.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cboTheme.ItemHeight = 15
        Me.cboTheme.Location = New System.Drawing.Point(16, 48)
        Me.cboTheme.MaxLength = 15
        Me.cboTheme.Name = "cboTheme"
        Me.cboTheme.Size = New System.Drawing.Size(256, 23)
        Me.cboTheme.TabIndex = 13
        Me.dgColor.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgColor.CaptionText = "DataGrid"
        Me.dgColor.DataMember = ""
        Me.dgColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgColor.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgColor.Location = New System.Drawing.Point(136, 184)
        Me.dgColor.Name = "dgColor"
        Me.dgColor.ReadOnly = True
        Me.dgColor.RowHeaderWidth = 20
        Me.dgColor.Size = New System.Drawing.Size(144, 96)
        Me.dgColor.TabIndex = 12
        Me.Label3.BackColor = System.Drawing.Color.Silver
        Me.Label3.Location = New System.Drawing.Point(128, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1, 208)
        Me.Label3.TabIndex = 11
        Me.Label3.Tag = "OUT"
        Me.cmdSavCol.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdSavCol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSavCol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdSavCol.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdSavCol.Location = New System.Drawing.Point(192, 7)
        Me.cmdSavCol.Name = "cmdSavCol"
        Me.cmdSavCol.Size = New System.Drawing.Size(95, 22)
        Me.cmdSavCol.TabIndex = 10
        Me.cmdSavCol.Text = "Add"
        Me.ttp.SetToolTip(Me.cmdSavCol, "Save themes.")
        Me.cmdSavCol.UseVisualStyleBackColor = False
        Me.gbxAdmin.Controls.Add(Me.llbWMP)
        Me.gbxAdmin.Controls.Add(Me.lblOr)
        Me.gbxAdmin.Controls.Add(Me.llbWinamp)
        Me.gbxAdmin.Controls.Add(Me.lblPlayer)
        Me.gbxAdmin.Controls.Add(Me.txtPlayer)
        Me.gbxAdmin.Controls.Add(Me.lblUnlock)
        Me.gbxAdmin.Controls.Add(Me.lblArtist)
        Me.gbxAdmin.Controls.Add(Me.txtArtist)
        Me.gbxAdmin.Controls.Add(Me.cmdSave)
        Me.gbxAdmin.Controls.Add(Me.cmdShow)
        Me.gbxAdmin.Controls.Add(Me.chkPic)
        Me.gbxAdmin.Controls.Add(Me.lblPass)
        Me.gbxAdmin.Controls.Add(Me.txtPass)
        Me.gbxAdmin.Controls.Add(Me.txtNew)
        Me.gbxAdmin.Controls.Add(Me.lblContact)
        Me.gbxAdmin.Controls.Add(Me.txtContact)
        Me.gbxAdmin.Controls.Add(Me.lblFounder)
        Me.gbxAdmin.Controls.Add(Me.txtFounder)
        Me.gbxAdmin.Controls.Add(Me.chkNew)
        Me.gbxAdmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbxAdmin.ForeColor = System.Drawing.Color.Chocolate
        Me.gbxAdmin.Location = New System.Drawing.Point(8, 8)
        Me.gbxAdmin.Name = "gbxAdmin"
        Me.gbxAdmin.Size = New System.Drawing.Size(280, 320)
        Me.gbxAdmin.TabIndex = 0
        Me.gbxAdmin.TabStop = False
        Me.gbxAdmin.Text = "Database admin"
        Me.llbWMP.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.llbWMP.AutoSize = True
        Me.llbWMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.llbWMP.LinkColor = System.Drawing.Color.Chocolate
        Me.llbWMP.Location = New System.Drawing.Point(191, 272)
        Me.llbWMP.Name = "llbWMP"
        Me.llbWMP.Size = New System.Drawing.Size(47, 13)
        Me.llbWMP.TabIndex = 30
        Me.llbWMP.TabStop = True
        Me.llbWMP.Text = "WinMP"
        Me.lblOr.AutoSize = True
        Me.lblOr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblOr.ForeColor = System.Drawing.Color.Chocolate
        Me.lblOr.Location = New System.Drawing.Point(176, 272)
        Me.lblOr.Name = "lblOr"
        Me.lblOr.Size = New System.Drawing.Size(18, 13)
        Me.lblOr.TabIndex = 29
        Me.lblOr.Text = "or"
        Me.llbWinamp.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.llbWinamp.AutoSize = True
        Me.llbWinamp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.llbWinamp.LinkColor = System.Drawing.Color.Chocolate
        Me.llbWinamp.Location = New System.Drawing.Point(128, 272)
        Me.llbWinamp.Name = "llbWinamp"
        Me.llbWinamp.Size = New System.Drawing.Size(52, 13)
        Me.llbWinamp.TabIndex = 28
        Me.llbWinamp.TabStop = True
        Me.llbWinamp.Text = "Winamp"
        Me.lblPlayer.AutoSize = True
        Me.lblPlayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPlayer.ForeColor = System.Drawing.Color.Chocolate
        Me.lblPlayer.Location = New System.Drawing.Point(16, 272)
        Me.lblPlayer.Name = "lblPlayer"
        Me.lblPlayer.Size = New System.Drawing.Size(115, 13)
        Me.lblPlayer.TabIndex = 27
        Me.lblPlayer.Text = "External player like"
        Me.txtPlayer.BackColor = System.Drawing.Color.FloralWhite
        Me.txtPlayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPlayer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPlayer.Location = New System.Drawing.Point(8, 288)
        Me.txtPlayer.MaxLength = 255
        Me.txtPlayer.Name = "txtPlayer"
        Me.txtPlayer.Size = New System.Drawing.Size(248, 20)
        Me.txtPlayer.TabIndex = 26
        Me.lblUnlock.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUnlock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUnlock.Location = New System.Drawing.Point(177, 48)
        Me.lblUnlock.Name = "lblUnlock"
        Me.lblUnlock.Size = New System.Drawing.Size(79, 22)
        Me.lblUnlock.TabIndex = 25
        Me.lblUnlock.Text = "UNLOCK"
        Me.lblUnlock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblArtist.AutoSize = True
        Me.lblArtist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblArtist.ForeColor = System.Drawing.Color.Chocolate
        Me.lblArtist.Location = New System.Drawing.Point(16, 72)
        Me.lblArtist.Name = "lblArtist"
        Me.lblArtist.Size = New System.Drawing.Size(36, 13)
        Me.lblArtist.TabIndex = 23
        Me.lblArtist.Text = "Artist"
        Me.txtArtist.BackColor = System.Drawing.Color.FloralWhite
        Me.txtArtist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtArtist.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtArtist.Location = New System.Drawing.Point(8, 88)
        Me.txtArtist.MaxLength = 30
        Me.txtArtist.Name = "txtArtist"
        Me.txtArtist.Size = New System.Drawing.Size(248, 21)
        Me.txtArtist.TabIndex = 1
        Me.cmdSave.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(184, 7)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(95, 22)
        Me.cmdSave.TabIndex = 9
        Me.cmdSave.Text = "Save"
        Me.ttp.SetToolTip(Me.cmdSave, "Save admin setting.")
        Me.cmdSave.UseVisualStyleBackColor = False
        Me.cmdShow.Enabled = False
        Me.cmdShow.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdShow.Image = CType(resources.GetObject("cmdShow.Image"), System.Drawing.Image)
        Me.cmdShow.Location = New System.Drawing.Point(8, 237)
        Me.cmdShow.Name = "cmdShow"
        Me.cmdShow.Size = New System.Drawing.Size(24, 24)
        Me.cmdShow.TabIndex = 10
        Me.chkPic.AutoSize = True
        Me.chkPic.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkPic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkPic.ForeColor = System.Drawing.Color.Chocolate
        Me.chkPic.Location = New System.Drawing.Point(40, 237)
        Me.chkPic.Name = "chkPic"
        Me.chkPic.Size = New System.Drawing.Size(93, 17)
        Me.chkPic.TabIndex = 7
        Me.chkPic.Tag = ""
        Me.chkPic.Text = "Start picture"
        Me.lblPass.AutoSize = True
        Me.lblPass.BackColor = System.Drawing.Color.White
        Me.lblPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPass.ForeColor = System.Drawing.Color.Chocolate
        Me.lblPass.Location = New System.Drawing.Point(16, 32)
        Me.lblPass.Name = "lblPass"
        Me.lblPass.Size = New System.Drawing.Size(61, 13)
        Me.lblPass.TabIndex = 3
        Me.lblPass.Text = "Password"
        Me.txtPass.BackColor = System.Drawing.Color.FloralWhite
        Me.txtPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPass.Location = New System.Drawing.Point(8, 48)
        Me.txtPass.MaxLength = 20
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(163, 21)
        Me.txtPass.TabIndex = 0
        Me.txtNew.BackColor = System.Drawing.Color.FloralWhite
        Me.txtNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNew.Location = New System.Drawing.Point(8, 210)
        Me.txtNew.MaxLength = 20
        Me.txtNew.Name = "txtNew"
        Me.txtNew.Size = New System.Drawing.Size(248, 21)
        Me.txtNew.TabIndex = 6
        Me.lblContact.AutoSize = True
        Me.lblContact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblContact.ForeColor = System.Drawing.Color.Chocolate
        Me.lblContact.Location = New System.Drawing.Point(16, 152)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(51, 13)
        Me.lblContact.TabIndex = 7
        Me.lblContact.Text = "Contact"
        Me.txtContact.BackColor = System.Drawing.Color.FloralWhite
        Me.txtContact.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtContact.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtContact.Location = New System.Drawing.Point(8, 168)
        Me.txtContact.MaxLength = 30
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(248, 21)
        Me.txtContact.TabIndex = 3
        Me.lblFounder.AutoSize = True
        Me.lblFounder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblFounder.ForeColor = System.Drawing.Color.Chocolate
        Me.lblFounder.Location = New System.Drawing.Point(16, 112)
        Me.lblFounder.Name = "lblFounder"
        Me.lblFounder.Size = New System.Drawing.Size(53, 13)
        Me.lblFounder.TabIndex = 1
        Me.lblFounder.Text = "Founder"
        Me.txtFounder.BackColor = System.Drawing.Color.FloralWhite
        Me.txtFounder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtFounder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtFounder.Location = New System.Drawing.Point(8, 128)
        Me.txtFounder.MaxLength = 30
        Me.txtFounder.Name = "txtFounder"
        Me.txtFounder.Size = New System.Drawing.Size(248, 21)
        Me.txtFounder.TabIndex = 2
        Me.chkNew.AutoSize = True
        Me.chkNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkNew.ForeColor = System.Drawing.Color.Chocolate
        Me.chkNew.Location = New System.Drawing.Point(19, 192)
        Me.chkNew.Name = "chkNew"
        Me.chkNew.Size = New System.Drawing.Size(105, 17)
        Me.chkNew.TabIndex = 5
        Me.chkNew.Tag = ""
        Me.chkNew.Text = "New password"
        Me.tbpFindA.BackColor = System.Drawing.Color.White
        Me.tbpFindA.Controls.Add(Me.cmdPrint)
        Me.tbpFindA.Controls.Add(Me.dgAlbum)
        Me.tbpFindA.Controls.Add(Me.gbxFindA)
        Me.tbpFindA.Location = New System.Drawing.Point(4, 24)
        Me.tbpFindA.Name = "tbpFindA"
        Me.tbpFindA.Size = New System.Drawing.Size(592, 340)
        Me.tbpFindA.TabIndex = 1
        Me.tbpFindA.Text = "     Find"
        Me.cmdPrint.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdPrint.Location = New System.Drawing.Point(488, 80)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(95, 22)
        Me.cmdPrint.TabIndex = 8
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        Me.dgAlbum.BackgroundColor = System.Drawing.Color.FloralWhite
        Me.dgAlbum.CaptionBackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dgAlbum.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgAlbum.CaptionForeColor = System.Drawing.Color.Chocolate
        Me.dgAlbum.CaptionText = "x albums found"
        Me.dgAlbum.DataMember = ""
        Me.dgAlbum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgAlbum.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgAlbum.Location = New System.Drawing.Point(8, 80)
        Me.dgAlbum.Name = "dgAlbum"
        Me.dgAlbum.ReadOnly = True
        Me.dgAlbum.RowHeaderWidth = 20
        Me.dgAlbum.Size = New System.Drawing.Size(576, 248)
        Me.dgAlbum.TabIndex = 7
        Me.dgAlbum.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.dgtsAlbum})
        Me.dgtsAlbum.DataGrid = Me.dgAlbum
        Me.dgtsAlbum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgtsAlbum.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.dgtbcDisc, Me.dgtbcAlbum, Me.dgtbcReleased, Me.dgtbcKind, Me.dgtbcSongs, Me.dgtbcTried})
        Me.dgtsAlbum.GridLineColor = System.Drawing.Color.NavajoWhite
        Me.dgtsAlbum.HeaderBackColor = System.Drawing.Color.NavajoWhite
        Me.dgtsAlbum.HeaderForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgtsAlbum.LinkColor = System.Drawing.Color.NavajoWhite
        Me.dgtsAlbum.MappingName = "Alba"
        Me.dgtsAlbum.ReadOnly = True
        Me.dgtsAlbum.RowHeaderWidth = 20
        Me.dgtsAlbum.SelectionBackColor = System.Drawing.Color.Chocolate
        Me.dgtsAlbum.SelectionForeColor = System.Drawing.Color.White
        Me.dgtbcDisc.Format = ""
        Me.dgtbcDisc.FormatInfo = Nothing
        Me.dgtbcDisc.HeaderText = "Disc number"
        Me.dgtbcDisc.MappingName = "SerNum"
        Me.dgtbcDisc.Width = 150
        Me.dgtbcAlbum.Format = ""
        Me.dgtbcAlbum.FormatInfo = Nothing
        Me.dgtbcAlbum.HeaderText = "Album"
        Me.dgtbcAlbum.MappingName = "Album"
        Me.dgtbcAlbum.Width = 150
        Me.dgtbcReleased.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.dgtbcReleased.Format = ""
        Me.dgtbcReleased.FormatInfo = Nothing
        Me.dgtbcReleased.HeaderText = "Released"
        Me.dgtbcReleased.MappingName = "Released"
        Me.dgtbcReleased.Width = 60
        Me.dgtbcKind.Format = ""
        Me.dgtbcKind.FormatInfo = Nothing
        Me.dgtbcKind.HeaderText = "Kind"
        Me.dgtbcKind.MappingName = "Kind"
        Me.dgtbcKind.Width = 80
        Me.dgtbcSongs.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.dgtbcSongs.Format = ""
        Me.dgtbcSongs.FormatInfo = Nothing
        Me.dgtbcSongs.HeaderText = "Songs"
        Me.dgtbcSongs.MappingName = "Songs"
        Me.dgtbcSongs.Width = 45
        Me.dgtbcTried.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.dgtbcTried.Format = ""
        Me.dgtbcTried.FormatInfo = Nothing
        Me.dgtbcTried.HeaderText = "Tried"
        Me.dgtbcTried.MappingName = "Tried"
        Me.dgtbcTried.Width = 50
        Me.gbxFindA.Controls.Add(Me.cboKind)
        Me.gbxFindA.Controls.Add(Me.cboOwner)
        Me.gbxFindA.Controls.Add(Me.cmdYear)
        Me.gbxFindA.Controls.Add(Me.cmdFindA)
        Me.gbxFindA.Controls.Add(Me.lblKind)
        Me.gbxFindA.Controls.Add(Me.lblOwner)
        Me.gbxFindA.Controls.Add(Me.cboYear)
        Me.gbxFindA.Controls.Add(Me.cboSong)
        Me.gbxFindA.Controls.Add(Me.cboAlbum)
        Me.gbxFindA.Controls.Add(Me.lblAlbum)
        Me.gbxFindA.Controls.Add(Me.lblSong)
        Me.gbxFindA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbxFindA.ForeColor = System.Drawing.Color.Chocolate
        Me.gbxFindA.Location = New System.Drawing.Point(8, 8)
        Me.gbxFindA.Name = "gbxFindA"
        Me.gbxFindA.Size = New System.Drawing.Size(576, 64)
        Me.gbxFindA.TabIndex = 0
        Me.gbxFindA.TabStop = False
        Me.gbxFindA.Text = "Look up albums according to"
        Me.cboKind.BackColor = System.Drawing.Color.FloralWhite
        Me.cboKind.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboKind.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cboKind.Location = New System.Drawing.Point(384, 32)
        Me.cboKind.Name = "cboKind"
        Me.cboKind.Size = New System.Drawing.Size(104, 23)
        Me.cboKind.Sorted = True
        Me.cboKind.TabIndex = 3
        Me.cboOwner.BackColor = System.Drawing.Color.FloralWhite
        Me.cboOwner.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboOwner.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cboOwner.Location = New System.Drawing.Point(272, 32)
        Me.cboOwner.Name = "cboOwner"
        Me.cboOwner.Size = New System.Drawing.Size(112, 23)
        Me.cboOwner.TabIndex = 2
        Me.cmdYear.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdYear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdYear.ForeColor = System.Drawing.Color.SteelBlue
        Me.cmdYear.Location = New System.Drawing.Point(487, 32)
        Me.cmdYear.Name = "cmdYear"
        Me.cmdYear.Size = New System.Drawing.Size(28, 23)
        Me.cmdYear.TabIndex = 5
        Me.cmdYear.Tag = "ME"
        Me.cmdYear.Text = "="
        Me.cmdYear.UseVisualStyleBackColor = False
        Me.cmdFindA.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdFindA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFindA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdFindA.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdFindA.Location = New System.Drawing.Point(480, 7)
        Me.cmdFindA.Name = "cmdFindA"
        Me.cmdFindA.Size = New System.Drawing.Size(95, 22)
        Me.cmdFindA.TabIndex = 6
        Me.cmdFindA.Text = "Find"
        Me.cmdFindA.UseVisualStyleBackColor = False
        Me.lblKind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblKind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKind.ForeColor = System.Drawing.Color.Chocolate
        Me.lblKind.Location = New System.Drawing.Point(392, 18)
        Me.lblKind.Name = "lblKind"
        Me.lblKind.Size = New System.Drawing.Size(96, 16)
        Me.lblKind.TabIndex = 9
        Me.lblKind.Text = "kind"
        Me.lblOwner.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblOwner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblOwner.ForeColor = System.Drawing.Color.Chocolate
        Me.lblOwner.Location = New System.Drawing.Point(280, 18)
        Me.lblOwner.Name = "lblOwner"
        Me.lblOwner.Size = New System.Drawing.Size(120, 16)
        Me.lblOwner.TabIndex = 6
        Me.lblOwner.Text = "owner"
        Me.cboYear.BackColor = System.Drawing.Color.FloralWhite
        Me.cboYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboYear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cboYear.ItemHeight = 15
        Me.cboYear.Location = New System.Drawing.Point(520, 32)
        Me.cboYear.Name = "cboYear"
        Me.cboYear.Size = New System.Drawing.Size(56, 23)
        Me.cboYear.TabIndex = 4
        Me.cboSong.BackColor = System.Drawing.Color.FloralWhite
        Me.cboSong.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboSong.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cboSong.Location = New System.Drawing.Point(136, 32)
        Me.cboSong.Name = "cboSong"
        Me.cboSong.Size = New System.Drawing.Size(136, 23)
        Me.cboSong.TabIndex = 1
        Me.cboSong.Tag = "music"
        Me.cboAlbum.BackColor = System.Drawing.Color.FloralWhite
        Me.cboAlbum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboAlbum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cboAlbum.Location = New System.Drawing.Point(0, 32)
        Me.cboAlbum.Name = "cboAlbum"
        Me.cboAlbum.Size = New System.Drawing.Size(136, 23)
        Me.cboAlbum.TabIndex = 0
        Me.lblAlbum.FlatStyle = System.Windows.Forms.FlatStyle.System
    End Sub
    
End Class
