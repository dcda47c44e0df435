<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrint
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrint))
        Me.chkGenre = New System.Windows.Forms.CheckBox
        Me.cmdAll = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkDetails = New System.Windows.Forms.CheckBox
        Me.chkMinutes = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkCover = New System.Windows.Forms.CheckBox
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkKind = New System.Windows.Forms.CheckBox
        Me.chkCheck = New System.Windows.Forms.CheckBox
        Me.chkSongs = New System.Windows.Forms.CheckBox
        Me.chkProducent = New System.Windows.Forms.CheckBox
        Me.chkOwners = New System.Windows.Forms.CheckBox
        Me.chkContacts = New System.Windows.Forms.CheckBox
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.chkDetail = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkPic = New System.Windows.Forms.CheckBox
        Me.chkRecord = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkLabel = New System.Windows.Forms.CheckBox
        Me.chkYear = New System.Windows.Forms.CheckBox
        Me.chkAlbum = New System.Windows.Forms.CheckBox
        Me.chkSerNum = New System.Windows.Forms.CheckBox
        Me.pd = New System.Windows.Forms.PrintDialog
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkGenre
        '
        Me.chkGenre.AutoSize = True
        Me.chkGenre.BackColor = System.Drawing.SystemColors.Window
        Me.chkGenre.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkGenre.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkGenre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkGenre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkGenre.Location = New System.Drawing.Point(160, 40)
        Me.chkGenre.Name = "chkGenre"
        Me.chkGenre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkGenre.Size = New System.Drawing.Size(53, 17)
        Me.chkGenre.TabIndex = 25
        Me.chkGenre.Tag = "chk"
        Me.chkGenre.Text = "Genre"
        Me.chkGenre.UseVisualStyleBackColor = False
        '
        'cmdAll
        '
        Me.cmdAll.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAll.ForeColor = System.Drawing.Color.SteelBlue
        Me.cmdAll.Location = New System.Drawing.Point(0, 6)
        Me.cmdAll.Name = "cmdAll"
        Me.cmdAll.Size = New System.Drawing.Size(72, 22)
        Me.cmdAll.TabIndex = 24
        Me.cmdAll.Tag = "ME"
        Me.cmdAll.Text = "all"
        Me.cmdAll.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Silver
        Me.Label3.Location = New System.Drawing.Point(8, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(224, 1)
        Me.Label3.TabIndex = 20
        Me.Label3.Tag = "OUT"
        Me.Label3.Text = "Label3"
        '
        'chkDetails
        '
        Me.chkDetails.AutoSize = True
        Me.chkDetails.BackColor = System.Drawing.SystemColors.Window
        Me.chkDetails.Checked = True
        Me.chkDetails.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDetails.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDetails.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkDetails.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDetails.Location = New System.Drawing.Point(88, 184)
        Me.chkDetails.Name = "chkDetails"
        Me.chkDetails.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDetails.Size = New System.Drawing.Size(56, 17)
        Me.chkDetails.TabIndex = 19
        Me.chkDetails.Tag = "chk"
        Me.chkDetails.Text = "Details"
        Me.chkDetails.UseVisualStyleBackColor = False
        '
        'chkMinutes
        '
        Me.chkMinutes.AutoSize = True
        Me.chkMinutes.BackColor = System.Drawing.SystemColors.Window
        Me.chkMinutes.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMinutes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMinutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkMinutes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMinutes.Location = New System.Drawing.Point(160, 184)
        Me.chkMinutes.Name = "chkMinutes"
        Me.chkMinutes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMinutes.Size = New System.Drawing.Size(61, 17)
        Me.chkMinutes.TabIndex = 18
        Me.chkMinutes.Tag = "chk"
        Me.chkMinutes.Text = "Minutes"
        Me.chkMinutes.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Silver
        Me.Label2.Location = New System.Drawing.Point(8, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(224, 1)
        Me.Label2.TabIndex = 15
        Me.Label2.Tag = "OUT"
        Me.Label2.Text = "Label2"
        '
        'chkCover
        '
        Me.chkCover.AutoSize = True
        Me.chkCover.BackColor = System.Drawing.SystemColors.Window
        Me.chkCover.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCover.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkCover.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkCover.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCover.Location = New System.Drawing.Point(88, 120)
        Me.chkCover.Name = "chkCover"
        Me.chkCover.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCover.Size = New System.Drawing.Size(84, 17)
        Me.chkCover.TabIndex = 14
        Me.chkCover.Tag = "chk"
        Me.chkCover.Text = "Cover maker"
        Me.chkCover.UseVisualStyleBackColor = False
        '
        'PrintDocument
        '
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(8, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 1)
        Me.Label1.TabIndex = 13
        Me.Label1.Tag = "OUT"
        Me.Label1.Text = "Label1"
        '
        'chkKind
        '
        Me.chkKind.AutoSize = True
        Me.chkKind.BackColor = System.Drawing.SystemColors.Window
        Me.chkKind.Checked = True
        Me.chkKind.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKind.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkKind.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkKind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkKind.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkKind.Location = New System.Drawing.Point(8, 64)
        Me.chkKind.Name = "chkKind"
        Me.chkKind.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkKind.Size = New System.Drawing.Size(45, 17)
        Me.chkKind.TabIndex = 12
        Me.chkKind.Tag = "chk"
        Me.chkKind.Text = "Kind"
        Me.chkKind.UseVisualStyleBackColor = False
        '
        'chkCheck
        '
        Me.chkCheck.AutoSize = True
        Me.chkCheck.BackColor = System.Drawing.SystemColors.Window
        Me.chkCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCheck.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCheck.Location = New System.Drawing.Point(88, 40)
        Me.chkCheck.Name = "chkCheck"
        Me.chkCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCheck.Size = New System.Drawing.Size(48, 17)
        Me.chkCheck.TabIndex = 6
        Me.chkCheck.Tag = "chk"
        Me.chkCheck.Text = "Tried"
        Me.chkCheck.UseVisualStyleBackColor = False
        '
        'chkSongs
        '
        Me.chkSongs.AutoSize = True
        Me.chkSongs.BackColor = System.Drawing.SystemColors.Window
        Me.chkSongs.Checked = True
        Me.chkSongs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSongs.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSongs.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkSongs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkSongs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSongs.Location = New System.Drawing.Point(8, 184)
        Me.chkSongs.Name = "chkSongs"
        Me.chkSongs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSongs.Size = New System.Drawing.Size(54, 17)
        Me.chkSongs.TabIndex = 7
        Me.chkSongs.Tag = "chk"
        Me.chkSongs.Text = "Songs"
        Me.chkSongs.UseVisualStyleBackColor = False
        '
        'chkProducent
        '
        Me.chkProducent.AutoSize = True
        Me.chkProducent.BackColor = System.Drawing.SystemColors.Window
        Me.chkProducent.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkProducent.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkProducent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkProducent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkProducent.Location = New System.Drawing.Point(8, 120)
        Me.chkProducent.Name = "chkProducent"
        Me.chkProducent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkProducent.Size = New System.Drawing.Size(73, 17)
        Me.chkProducent.TabIndex = 9
        Me.chkProducent.Tag = "chk"
        Me.chkProducent.Text = "Producent"
        Me.chkProducent.UseVisualStyleBackColor = False
        '
        'chkOwners
        '
        Me.chkOwners.AutoSize = True
        Me.chkOwners.BackColor = System.Drawing.SystemColors.Window
        Me.chkOwners.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkOwners.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkOwners.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkOwners.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOwners.Location = New System.Drawing.Point(8, 216)
        Me.chkOwners.Name = "chkOwners"
        Me.chkOwners.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkOwners.Size = New System.Drawing.Size(60, 17)
        Me.chkOwners.TabIndex = 10
        Me.chkOwners.Tag = "chk"
        Me.chkOwners.Text = "Owners"
        Me.chkOwners.UseVisualStyleBackColor = False
        '
        'chkContacts
        '
        Me.chkContacts.AutoSize = True
        Me.chkContacts.BackColor = System.Drawing.SystemColors.Window
        Me.chkContacts.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkContacts.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkContacts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkContacts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkContacts.Location = New System.Drawing.Point(88, 216)
        Me.chkContacts.Name = "chkContacts"
        Me.chkContacts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkContacts.Size = New System.Drawing.Size(66, 17)
        Me.chkContacts.TabIndex = 11
        Me.chkContacts.Tag = "chk"
        Me.chkContacts.Text = "Contacts"
        Me.chkContacts.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.FloralWhite
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdPrint.Location = New System.Drawing.Point(146, 6)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(95, 22)
        Me.cmdPrint.TabIndex = 23
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'chkDetail
        '
        Me.chkDetail.AutoSize = True
        Me.chkDetail.BackColor = System.Drawing.SystemColors.Window
        Me.chkDetail.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDetail.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkDetail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDetail.Location = New System.Drawing.Point(8, 152)
        Me.chkDetail.Name = "chkDetail"
        Me.chkDetail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDetail.Size = New System.Drawing.Size(62, 17)
        Me.chkDetail.TabIndex = 16
        Me.chkDetail.Tag = "chk"
        Me.chkDetail.Text = "Featues"
        Me.chkDetail.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.Location = New System.Drawing.Point(8, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(224, 1)
        Me.Label4.TabIndex = 21
        Me.Label4.Tag = "OUT"
        Me.Label4.Text = "Label4"
        '
        'chkPic
        '
        Me.chkPic.AutoSize = True
        Me.chkPic.BackColor = System.Drawing.SystemColors.Window
        Me.chkPic.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPic.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkPic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPic.Location = New System.Drawing.Point(88, 152)
        Me.chkPic.Name = "chkPic"
        Me.chkPic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPic.Size = New System.Drawing.Size(99, 17)
        Me.chkPic.TabIndex = 17
        Me.chkPic.Tag = "chk"
        Me.chkPic.Text = "Picture of cover"
        Me.chkPic.UseVisualStyleBackColor = False
        '
        'chkRecord
        '
        Me.chkRecord.AutoSize = True
        Me.chkRecord.BackColor = System.Drawing.SystemColors.Window
        Me.chkRecord.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRecord.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkRecord.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkRecord.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRecord.Location = New System.Drawing.Point(88, 96)
        Me.chkRecord.Name = "chkRecord"
        Me.chkRecord.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRecord.Size = New System.Drawing.Size(87, 17)
        Me.chkRecord.TabIndex = 5
        Me.chkRecord.Tag = "chk"
        Me.chkRecord.Text = "Record && Mix"
        Me.chkRecord.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Window
        Me.GroupBox1.Controls.Add(Me.chkMinutes)
        Me.GroupBox1.Controls.Add(Me.chkGenre)
        Me.GroupBox1.Controls.Add(Me.cmdAll)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.chkDetails)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.chkCover)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.chkKind)
        Me.GroupBox1.Controls.Add(Me.chkCheck)
        Me.GroupBox1.Controls.Add(Me.chkSongs)
        Me.GroupBox1.Controls.Add(Me.chkProducent)
        Me.GroupBox1.Controls.Add(Me.chkOwners)
        Me.GroupBox1.Controls.Add(Me.chkContacts)
        Me.GroupBox1.Controls.Add(Me.chkRecord)
        Me.GroupBox1.Controls.Add(Me.chkLabel)
        Me.GroupBox1.Controls.Add(Me.chkYear)
        Me.GroupBox1.Controls.Add(Me.chkAlbum)
        Me.GroupBox1.Controls.Add(Me.chkSerNum)
        Me.GroupBox1.Controls.Add(Me.cmdPrint)
        Me.GroupBox1.Controls.Add(Me.chkDetail)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.chkPic)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(242, 244)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        '
        'chkLabel
        '
        Me.chkLabel.AutoSize = True
        Me.chkLabel.BackColor = System.Drawing.SystemColors.Window
        Me.chkLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLabel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLabel.Location = New System.Drawing.Point(8, 96)
        Me.chkLabel.Name = "chkLabel"
        Me.chkLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLabel.Size = New System.Drawing.Size(50, 17)
        Me.chkLabel.TabIndex = 4
        Me.chkLabel.Tag = "chk"
        Me.chkLabel.Text = "Label"
        Me.chkLabel.UseVisualStyleBackColor = False
        '
        'chkYear
        '
        Me.chkYear.AutoSize = True
        Me.chkYear.BackColor = System.Drawing.SystemColors.Window
        Me.chkYear.Checked = True
        Me.chkYear.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkYear.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkYear.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkYear.Location = New System.Drawing.Point(160, 64)
        Me.chkYear.Name = "chkYear"
        Me.chkYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkYear.Size = New System.Drawing.Size(46, 17)
        Me.chkYear.TabIndex = 3
        Me.chkYear.Tag = "chk"
        Me.chkYear.Text = "Year"
        Me.chkYear.UseVisualStyleBackColor = False
        '
        'chkAlbum
        '
        Me.chkAlbum.AutoSize = True
        Me.chkAlbum.BackColor = System.Drawing.SystemColors.Window
        Me.chkAlbum.Checked = True
        Me.chkAlbum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAlbum.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAlbum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkAlbum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkAlbum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAlbum.Location = New System.Drawing.Point(88, 64)
        Me.chkAlbum.Name = "chkAlbum"
        Me.chkAlbum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAlbum.Size = New System.Drawing.Size(44, 17)
        Me.chkAlbum.TabIndex = 2
        Me.chkAlbum.Tag = "chk"
        Me.chkAlbum.Text = "Title"
        Me.chkAlbum.UseVisualStyleBackColor = False
        '
        'chkSerNum
        '
        Me.chkSerNum.AutoSize = True
        Me.chkSerNum.BackColor = System.Drawing.SystemColors.Window
        Me.chkSerNum.Checked = True
        Me.chkSerNum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSerNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSerNum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkSerNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkSerNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSerNum.Location = New System.Drawing.Point(8, 40)
        Me.chkSerNum.Name = "chkSerNum"
        Me.chkSerNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSerNum.Size = New System.Drawing.Size(71, 17)
        Me.chkSerNum.TabIndex = 0
        Me.chkSerNum.Tag = "chk"
        Me.chkSerNum.Text = "Disk num."
        Me.chkSerNum.UseVisualStyleBackColor = False
        '
        'pd
        '
        Me.pd.UseEXDialog = True
        '
        'frmPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(258, 256)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 10)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrint"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Album items of Print"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents chkGenre As System.Windows.Forms.CheckBox
    Friend WithEvents cmdAll As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents chkDetails As System.Windows.Forms.CheckBox
    Public WithEvents chkMinutes As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents chkCover As System.Windows.Forms.CheckBox
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents chkKind As System.Windows.Forms.CheckBox
    Public WithEvents chkCheck As System.Windows.Forms.CheckBox
    Public WithEvents chkSongs As System.Windows.Forms.CheckBox
    Public WithEvents chkProducent As System.Windows.Forms.CheckBox
    Public WithEvents chkOwners As System.Windows.Forms.CheckBox
    Public WithEvents chkContacts As System.Windows.Forms.CheckBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Public WithEvents chkDetail As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents chkPic As System.Windows.Forms.CheckBox
    Public WithEvents chkRecord As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents chkLabel As System.Windows.Forms.CheckBox
    Public WithEvents chkYear As System.Windows.Forms.CheckBox
    Public WithEvents chkAlbum As System.Windows.Forms.CheckBox
    Public WithEvents chkSerNum As System.Windows.Forms.CheckBox
    Friend WithEvents pd As System.Windows.Forms.PrintDialog
End Class
