<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLingua
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbxLingua = New System.Windows.Forms.GroupBox
        Me.lblLingua = New System.Windows.Forms.Label
        Me.btnCZ = New System.Windows.Forms.Button
        Me.btnEN = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.gbxLingua.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxLingua
        '
        Me.gbxLingua.BackColor = System.Drawing.SystemColors.Control
        Me.gbxLingua.Controls.Add(Me.lblLingua)
        Me.gbxLingua.Controls.Add(Me.btnCZ)
        Me.gbxLingua.Controls.Add(Me.btnEN)
        Me.gbxLingua.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbxLingua.Location = New System.Drawing.Point(10, 3)
        Me.gbxLingua.Name = "gbxLingua"
        Me.gbxLingua.Size = New System.Drawing.Size(428, 164)
        Me.gbxLingua.TabIndex = 1
        Me.gbxLingua.TabStop = False
        '
        'lblLingua
        '
        Me.lblLingua.AutoSize = True
        Me.lblLingua.Location = New System.Drawing.Point(6, 14)
        Me.lblLingua.Name = "lblLingua"
        Me.lblLingua.Size = New System.Drawing.Size(135, 16)
        Me.lblLingua.TabIndex = 2
        Me.lblLingua.Text = "Select your language"
        '
        'btnCZ
        '
        Me.btnCZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnCZ.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnCZ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCZ.ImageIndex = 3
        Me.btnCZ.Location = New System.Drawing.Point(200, 103)
        Me.btnCZ.Name = "btnCZ"
        Me.btnCZ.Size = New System.Drawing.Size(145, 32)
        Me.btnCZ.TabIndex = 1
        Me.btnCZ.Text = "Česky"
        Me.btnCZ.UseVisualStyleBackColor = True
        '
        'btnEN
        '
        Me.btnEN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnEN.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnEN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEN.ImageIndex = 0
        Me.btnEN.Location = New System.Drawing.Point(76, 50)
        Me.btnEN.Name = "btnEN"
        Me.btnEN.Size = New System.Drawing.Size(145, 32)
        Me.btnEN.TabIndex = 0
        Me.btnEN.Text = "English"
        Me.btnEN.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.gbxLingua)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(451, 179)
        Me.Panel1.TabIndex = 2
        '
        'frmLingua
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(451, 180)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLingua"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmLingua"
        Me.gbxLingua.ResumeLayout(False)
        Me.gbxLingua.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbxLingua As System.Windows.Forms.GroupBox
    Friend WithEvents btnCZ As System.Windows.Forms.Button
    Friend WithEvents btnEN As System.Windows.Forms.Button
    Friend WithEvents lblLingua As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
