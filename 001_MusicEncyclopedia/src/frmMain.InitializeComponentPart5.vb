Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Text
Imports System.Drawing.Imaging
Imports System.Drawing.Font
Imports System.ComponentModel
Imports System.Reflection.AssemblyProductAttribute

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'lblLic
        '
        Me.lblLic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblLic.Location = New System.Drawing.Point(249, 82)
        Me.lblLic.Name = "lblLic"
        Me.lblLic.Size = New System.Drawing.Size(166, 24)
        Me.lblLic.TabIndex = 6
        Me.lblLic.Text = "read licence conditions."
        '
        'lblFree
        '
        Me.lblFree.AutoSize = True
        Me.lblFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblFree.Location = New System.Drawing.Point(103, 82)
        Me.lblFree.Name = "lblFree"
        Me.lblFree.Size = New System.Drawing.Size(152, 13)
        Me.lblFree.TabIndex = 4
        Me.lblFree.Text = "This product is freeware, "
        '
        'lblCop
        '
        Me.lblCop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCop.Location = New System.Drawing.Point(103, 58)
        Me.lblCop.Name = "lblCop"
        Me.lblCop.Size = New System.Drawing.Size(304, 24)
        Me.lblCop.TabIndex = 2
        Me.lblCop.Text = "Copyright © 2002-2006 by Jan Novak. "
        '
        'lblApp
        '
        Me.lblApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblApp.Location = New System.Drawing.Point(103, 42)
        Me.lblApp.Name = "lblApp"
        Me.lblApp.Size = New System.Drawing.Size(312, 24)
        Me.lblApp.TabIndex = 0
        Me.lblApp.Text = "Samplesoft   Music Encyclopedia   Version 4.0.1"
        '
        'picLog
        '
        Me.picLog.Image = CType(resources.GetObject("picLog.Image"), System.Drawing.Image)
        Me.picLog.Location = New System.Drawing.Point(15, 50)
        Me.picLog.Name = "picLog"
        Me.picLog.Size = New System.Drawing.Size(80, 80)
        Me.picLog.TabIndex = 5
        Me.picLog.TabStop = False
        '
        'adapterAlba
        '
        Me.adapterAlba.DeleteCommand = Me.OleDbDeleteCommand1
        Me.adapterAlba.InsertCommand = Me.OleDbInsertCommand1
        Me.adapterAlba.SelectCommand = Me.OleDbSelectCommand1
        Me.adapterAlba.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Alba", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Album", "Album"), New System.Data.Common.DataColumnMapping("Cover", "Cover"), New System.Data.Common.DataColumnMapping("Details", "Details"), New System.Data.Common.DataColumnMapping("Genre", "Genre"), New System.Data.Common.DataColumnMapping("Kind", "Kind"), New System.Data.Common.DataColumnMapping("Label", "Label"), New System.Data.Common.DataColumnMapping("obrazek", "obrazek"), New System.Data.Common.DataColumnMapping("Producent", "Producent"), New System.Data.Common.DataColumnMapping("RecordMix", "RecordMix"), New System.Data.Common.DataColumnMapping("Released", "Released"), New System.Data.Common.DataColumnMapping("SerNum", "SerNum"), New System.Data.Common.DataColumnMapping("Tried", "Tried")})})
        Me.adapterAlba.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IsNull_Album", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Album", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Album", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Album", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cover", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cover", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cover", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cover", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Details", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Details", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Details", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Details", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Genre", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Genre", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Genre", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Genre", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Kind", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Kind", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Kind", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Kind", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Label", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Label", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Label", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Label", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Producent", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Producent", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Producent", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Producent", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_RecordMix", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RecordMix", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_RecordMix", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RecordMix", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Released", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Released", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Released", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Released", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SerNum", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SerNum", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Tried", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Tried", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Tried", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tried", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO `Alba` (`Album`, `Cover`, `Details`, `Genre`, `Kind`, `Label`, `obraz" & _
        "ek`, `Producent`, `RecordMix`, `Released`, `SerNum`, `Tried`) VALUES (?, ?, ?, ?," & _
        " ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Album", System.Data.OleDb.OleDbType.VarWChar, 0, "Album"), New System.Data.OleDb.OleDbParameter("Cover", System.Data.OleDb.OleDbType.VarWChar, 0, "Cover"), New System.Data.OleDb.OleDbParameter("Details", System.Data.OleDb.OleDbType.VarWChar, 0, "Details"), New System.Data.OleDb.OleDbParameter("Genre", System.Data.OleDb.OleDbType.VarWChar, 0, "Genre"), New System.Data.OleDb.OleDbParameter("Kind", System.Data.OleDb.OleDbType.VarWChar, 0, "Kind"), New System.Data.OleDb.OleDbParameter("Label", System.Data.OleDb.OleDbType.VarWChar, 0, "Label"), New System.Data.OleDb.OleDbParameter("obrazek", System.Data.OleDb.OleDbType.LongVarBinary, 0, "obrazek"), New System.Data.OleDb.OleDbParameter("Producent", System.Data.OleDb.OleDbType.VarWChar, 0, "Producent"), New System.Data.OleDb.OleDbParameter("RecordMix", System.Data.OleDb.OleDbType.VarWChar, 0, "RecordMix"), New System.Data.OleDb.OleDbParameter("Released", System.Data.OleDb.OleDbType.[Integer], 0, "Released"), New System.Data.OleDb.OleDbParameter("SerNum", System.Data.OleDb.OleDbType.VarWChar, 0, "SerNum"), New System.Data.OleDb.OleDbParameter("Tried", System.Data.OleDb.OleDbType.[Boolean], 0, "Tried")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT Album, Cover, Details, Genre, Kind, Label, obrazek, Producent, RecordMix, " & _
        "Released, SerNum, Tried FROM Alba"
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Album", System.Data.OleDb.OleDbType.VarWChar, 0, "Album"), New System.Data.OleDb.OleDbParameter("Cover", System.Data.OleDb.OleDbType.VarWChar, 0, "Cover"), New System.Data.OleDb.OleDbParameter("Details", System.Data.OleDb.OleDbType.VarWChar, 0, "Details"), New System.Data.OleDb.OleDbParameter("Genre", System.Data.OleDb.OleDbType.VarWChar, 0, "Genre"), New System.Data.OleDb.OleDbParameter("Kind", System.Data.OleDb.OleDbType.VarWChar, 0, "Kind"), New System.Data.OleDb.OleDbParameter("Label", System.Data.OleDb.OleDbType.VarWChar, 0, "Label"), New System.Data.OleDb.OleDbParameter("obrazek", System.Data.OleDb.OleDbType.LongVarBinary, 0, "obrazek"), New System.Data.OleDb.OleDbParameter("Producent", System.Data.OleDb.OleDbType.VarWChar, 0, "Producent"), New System.Data.OleDb.OleDbParameter("RecordMix", System.Data.OleDb.OleDbType.VarWChar, 0, "RecordMix"), New System.Data.OleDb.OleDbParameter("Released", System.Data.OleDb.OleDbType.[Integer], 0, "Released"), New System.Data.OleDb.OleDbParameter("SerNum", System.Data.OleDb.OleDbType.VarWChar, 0, "SerNum"), New System.Data.OleDb.OleDbParameter("Tried", System.Data.OleDb.OleDbType.[Boolean], 0, "Tried"), New System.Data.OleDb.OleDbParameter("IsNull_Album", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Album", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Album", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Album", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cover", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cover", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cover", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cover", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Details", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Details", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Details", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Details", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Genre", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Genre", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Genre", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Genre", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Kind", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Kind", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Kind", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Kind", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Label", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Label", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Label", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Label", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Producent", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Producent", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Producent", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Producent", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_RecordMix", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RecordMix", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_RecordMix", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RecordMix", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Released", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Released", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Released", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Released", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SerNum", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SerNum", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Tried", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Tried", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Tried", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tried", System.Data.DataRowVersion.Original, Nothing)})
        '
        'adapterMain
        '
        Me.adapterMain.DeleteCommand = Me.OleDbDeleteCommand2
        Me.adapterMain.InsertCommand = Me.OleDbInsertCommand2
        Me.adapterMain.SelectCommand = Me.OleDbSelectCommand2
        Me.adapterMain.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Main", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("heslo", "heslo"), New System.Data.Common.DataColumnMapping("kontakt", "kontakt"), New System.Data.Common.DataColumnMapping("poznamka", "poznamka"), New System.Data.Common.DataColumnMapping("stavba", "stavba"), New System.Data.Common.DataColumnMapping("tema", "tema"), New System.Data.Common.DataColumnMapping("umelec", "umelec"), New System.Data.Common.DataColumnMapping("uvod", "uvod"), New System.Data.Common.DataColumnMapping("verze", "verze"), New System.Data.Common.DataColumnMapping("zakladatel", "zakladatel"), New System.Data.Common.DataColumnMapping("zalozeno", "zalozeno"), New System.Data.Common.DataColumnMapping("zmeneno", "zmeneno")})})
        Me.adapterMain.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = resources.GetString("OleDbDeleteCommand2.CommandText")
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IsNull_heslo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "heslo", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_heslo", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "heslo", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_kontakt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "kontakt", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_kontakt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "kontakt", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_poznamka", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "poznamka", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_poznamka", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "poznamka", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_stavba", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "stavba", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_stavba", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "stavba", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_tema", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tema", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_tema", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "tema", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_umelec", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "umelec", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_umelec", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "umelec", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_verze", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "verze", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_verze", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "verze", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zakladatel", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zakladatel", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_zalozeno", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "zalozeno", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_zalozeno", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zalozeno", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_zmeneno", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "zmeneno", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_zmeneno", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zmeneno", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = resources.GetString("OleDbUpdateCommand4.CommandText")
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Details", System.Data.OleDb.OleDbType.VarWChar, 0, "Details"), New System.Data.OleDb.OleDbParameter("Minutes", System.Data.OleDb.OleDbType.VarWChar, 0, "Minutes"), New System.Data.OleDb.OleDbParameter("Num", System.Data.OleDb.OleDbType.[Integer], 0, "Num"), New System.Data.OleDb.OleDbParameter("SerNum", System.Data.OleDb.OleDbType.VarWChar, 0, "SerNum"), New System.Data.OleDb.OleDbParameter("Song", System.Data.OleDb.OleDbType.VarWChar, 0, "Song"), New System.Data.OleDb.OleDbParameter("IsNull_Details", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Details", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Details", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Details", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Minutes", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Minutes", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Minutes", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Minutes", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Num", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Num", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Num", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Num", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_SerNum", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SerNum", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SerNum", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SerNum", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Song", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Song", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Song", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Song", System.Data.DataRowVersion.Original, Nothing)})
        '
        'EPD
        '
        Me.EPD.ContainerControl = Me
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO `Skladby` (`Details`, `Minutes`, `Num`, `SerNum`, `Song`) VALUES (?, " & _
        "?, ?, ?, ?)"
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Details", System.Data.OleDb.OleDbType.VarWChar, 0, "Details"), New System.Data.OleDb.OleDbParameter("Minutes", System.Data.OleDb.OleDbType.VarWChar, 0, "Minutes"), New System.Data.OleDb.OleDbParameter("Num", System.Data.OleDb.OleDbType.[Integer], 0, "Num"), New System.Data.OleDb.OleDbParameter("SerNum", System.Data.OleDb.OleDbType.VarWChar, 0, "SerNum"), New System.Data.OleDb.OleDbParameter("Song", System.Data.OleDb.OleDbType.VarWChar, 0, "Song")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT     Details, ID, Minutes, Num, SerNum, Song" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         Skladby"
        '
        'adapterTexty
        '
        Me.adapterTexty.DeleteCommand = Me.OleDbDeleteCommand5
        Me.adapterTexty.InsertCommand = Me.OleDbInsertCommand5
        Me.adapterTexty.SelectCommand = Me.OleDbSelectCommand5
        Me.adapterTexty.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Texty", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID2", "ID2"), New System.Data.Common.DataColumnMapping("Lingua", "Lingua"), New System.Data.Common.DataColumnMapping("Lyric", "Lyric"), New System.Data.Common.DataColumnMapping("Song", "Song"), New System.Data.Common.DataColumnMapping("Title", "Title")})})
        Me.adapterTexty.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM `Texty` WHERE ((`ID2` = ?) AND ((? = 1 AND `Lingua` IS NULL) OR (`Ling" & _
        "ua` = ?)) AND ((? = 1 AND `Song` IS NULL) OR (`Song` = ?)) AND ((? = 1 AND `Titl" & _
        "e` IS NULL) OR (`Title` = ?)))"
        Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID2", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Lingua", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Lingua", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Lingua", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Lingua", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Song", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Song", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Song", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Song", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Title", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Title", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Title", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Title", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO `Texty` (`Lingua`, `Lyric`, `Song`, `Title`) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Lingua", System.Data.OleDb.OleDbType.VarWChar, 0, "Lingua"), New System.Data.OleDb.OleDbParameter("Lyric", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Lyric"), New System.Data.OleDb.OleDbParameter("Song", System.Data.OleDb.OleDbType.VarWChar, 0, "Song"), New System.Data.OleDb.OleDbParameter("Title", System.Data.OleDb.OleDbType.VarWChar, 0, "Title")})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT ID2, Lingua, Lyric, Song, Title FROM Texty"
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = resources.GetString("OleDbUpdateCommand5.CommandText")
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Lingua", System.Data.OleDb.OleDbType.VarWChar, 0, "Lingua"), New System.Data.OleDb.OleDbParameter("Lyric", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Lyric"), New System.Data.OleDb.OleDbParameter("Song", System.Data.OleDb.OleDbType.VarWChar, 0, "Song"), New System.Data.OleDb.OleDbParameter("Title", System.Data.OleDb.OleDbType.VarWChar, 0, "Title"), New System.Data.OleDb.OleDbParameter("Original_ID2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID2", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Lingua", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Lingua", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Lingua", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Lingua", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Song", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Song", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Song", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Song", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Title", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Title", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Title", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Title", System.Data.DataRowVersion.Original, Nothing)})
        '
        'adapterSkladby
        '
        Me.adapterSkladby.DeleteCommand = Me.OleDbDeleteCommand4
        Me.adapterSkladby.InsertCommand = Me.OleDbInsertCommand4
        Me.adapterSkladby.SelectCommand = Me.OleDbSelectCommand4
        Me.adapterSkladby.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Skladby", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Details", "Details"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Minutes", "Minutes"), New System.Data.Common.DataColumnMapping("Num", "Num"), New System.Data.Common.DataColumnMapping("SerNum", "SerNum"), New System.Data.Common.DataColumnMapping("Song", "Song")})})
        Me.adapterSkladby.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = resources.GetString("OleDbDeleteCommand4.CommandText")
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IsNull_Details", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Details", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Details", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Details", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Minutes", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Minutes", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Minutes", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Minutes", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Num", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Num", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Num", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Num", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_SerNum", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SerNum", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SerNum", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SerNum", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Song", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Song", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Song", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Song", System.Data.DataRowVersion.Original, Nothing)})
        '
        'pbr
        '
        Me.pbr.Location = New System.Drawing.Point(392, 5)
        Me.pbr.Name = "pbr"
        Me.pbr.Size = New System.Drawing.Size(200, 16)
        Me.pbr.Step = 1
        Me.pbr.TabIndex = 3
        Me.pbr.Visible = False
        '
        'lblInfo
        '
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblInfo.Location = New System.Drawing.Point(8, 5)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(184, 16)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Tag = "ME"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panUp
        '
        Me.panUp.BackColor = System.Drawing.Color.NavajoWhite
        Me.panUp.Controls.Add(Me.lblInfo2)
        Me.panUp.Controls.Add(Me.pbr)
        Me.panUp.Controls.Add(Me.lblInfo)
        Me.panUp.Location = New System.Drawing.Point(0, 0)
        Me.panUp.Name = "panUp"
        Me.panUp.Size = New System.Drawing.Size(600, 32)
        Me.panUp.TabIndex = 3
        Me.panUp.Tag = "ME"
        '
        'lblInfo2
        '
        Me.lblInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblInfo2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblInfo2.Location = New System.Drawing.Point(200, 5)
        Me.lblInfo2.Name = "lblInfo2"
        Me.lblInfo2.Size = New System.Drawing.Size(184, 16)
        Me.lblInfo2.TabIndex = 4
        Me.lblInfo2.Tag = "ME"
        Me.lblInfo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ttp
        '
        Me.ttp.AutoPopDelay = 5000
        Me.ttp.BackColor = System.Drawing.Color.FloralWhite
        Me.ttp.ForeColor = System.Drawing.Color.Chocolate
        Me.ttp.InitialDelay = 1000
        Me.ttp.IsBalloon = True
        Me.ttp.ReshowDelay = 100
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = resources.GetString("OleDbDeleteCommand6.CommandText")
        Me.OleDbDeleteCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IsNull_Birth", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Birth", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Birth", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Birth", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_ComeFrom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ComeFrom", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ComeFrom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ComeFrom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Details", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Details", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Details", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Details", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Ex", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Ex", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Ex", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ex", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_IDm", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDm", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Instrument1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Instrument1", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Instrument1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Instrument1", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Instrument2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Instrument2", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Instrument2", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Instrument2", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Member", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Member", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Member", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Member", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Status", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Status", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Status", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = resources.GetString("OleDbUpdateCommand6.CommandText")
        Me.OleDbUpdateCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Birth", System.Data.OleDb.OleDbType.[Date], 0, "Birth"), New System.Data.OleDb.OleDbParameter("ComeFrom", System.Data.OleDb.OleDbType.VarWChar, 0, "ComeFrom"), New System.Data.OleDb.OleDbParameter("Details", System.Data.OleDb.OleDbType.VarWChar, 0, "Details"), New System.Data.OleDb.OleDbParameter("Ex", System.Data.OleDb.OleDbType.[Boolean], 0, "Ex"), New System.Data.OleDb.OleDbParameter("Instrument1", System.Data.OleDb.OleDbType.VarWChar, 0, "Instrument1"), New System.Data.OleDb.OleDbParameter("Instrument2", System.Data.OleDb.OleDbType.VarWChar, 0, "Instrument2"), New System.Data.OleDb.OleDbParameter("Member", System.Data.OleDb.OleDbType.VarWChar, 0, "Member"), New System.Data.OleDb.OleDbParameter("portrait", System.Data.OleDb.OleDbType.LongVarBinary, 0, "portrait"), New System.Data.OleDb.OleDbParameter("Status", System.Data.OleDb.OleDbType.VarWChar, 0, "Status"), New System.Data.OleDb.OleDbParameter("IsNull_Birth", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Birth", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Birth", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Birth", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_ComeFrom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ComeFrom", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ComeFrom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ComeFrom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Details", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Details", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Details", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Details", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Ex", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Ex", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Ex", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ex", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_IDm", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDm", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Instrument1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Instrument1", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Instrument1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Instrument1", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Instrument2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Instrument2", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Instrument2", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Instrument2", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Member", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Member", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Member", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Member", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Status", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Status", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Status", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = "INSERT INTO `Members` (`Birth`, `ComeFrom`, `Details`, `Ex`, `Instrument1`, `Inst" & _
        "rument2`, `Member`, `portrait`, `Status`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Birth", System.Data.OleDb.OleDbType.[Date], 0, "Birth"), New System.Data.OleDb.OleDbParameter("ComeFrom", System.Data.OleDb.OleDbType.VarWChar, 0, "ComeFrom"), New System.Data.OleDb.OleDbParameter("Details", System.Data.OleDb.OleDbType.VarWChar, 0, "Details"), New System.Data.OleDb.OleDbParameter("Ex", System.Data.OleDb.OleDbType.[Boolean], 0, "Ex"), New System.Data.OleDb.OleDbParameter("Instrument1", System.Data.OleDb.OleDbType.VarWChar, 0, "Instrument1"), New System.Data.OleDb.OleDbParameter("Instrument2", System.Data.OleDb.OleDbType.VarWChar, 0, "Instrument2"), New System.Data.OleDb.OleDbParameter("Member", System.Data.OleDb.OleDbType.VarWChar, 0, "Member"), New System.Data.OleDb.OleDbParameter("portrait", System.Data.OleDb.OleDbType.LongVarBinary, 0, "portrait"), New System.Data.OleDb.OleDbParameter("Status", System.Data.OleDb.OleDbType.VarWChar, 0, "Status")})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT Birth, ComeFrom, Details, Ex, IDm, Instrument1, Instrument2, Member, portr" & _
        "ait, Status FROM Members"
        '
        'adapterMembers
        '
        Me.adapterMembers.DeleteCommand = Me.OleDbDeleteCommand6
        Me.adapterMembers.InsertCommand = Me.OleDbInsertCommand6
        Me.adapterMembers.SelectCommand = Me.OleDbSelectCommand6
        Me.adapterMembers.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Members", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Birth", "Birth"), New System.Data.Common.DataColumnMapping("ComeFrom", "ComeFrom"), New System.Data.Common.DataColumnMapping("Details", "Details"), New System.Data.Common.DataColumnMapping("Ex", "Ex"), New System.Data.Common.DataColumnMapping("IDm", "IDm"), New System.Data.Common.DataColumnMapping("Instrument1", "Instrument1"), New System.Data.Common.DataColumnMapping("Instrument2", "Instrument2"), New System.Data.Common.DataColumnMapping("Member", "Member"), New System.Data.Common.DataColumnMapping("portrait", "portrait"), New System.Data.Common.DataColumnMapping("Status", "Status")})})
        Me.adapterMembers.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'pd
        '
        Me.pd.UseEXDialog = True
        '
        'cmsPrint
        '
        Me.cmsPrint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiList, Me.cmiItems})
        Me.cmsPrint.Name = "cmsPrint"
        Me.cmsPrint.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.cmsPrint.Size = New System.Drawing.Size(137, 48)
        '
        'cmiList
        '
        Me.cmiList.Image = My.Resources.Resources.tisk
        Me.cmiList.Name = "cmiList"
        Me.cmiList.Size = New System.Drawing.Size(136, 22)
        Me.cmiList.Text = "Print list"
        '
        'cmiItems
        '
        Me.cmiItems.Image = My.Resources.Resources.tiskitems
        Me.cmiItems.Name = "cmiItems"
        Me.cmiItems.Size = New System.Drawing.Size(136, 22)
        Me.cmiItems.Text = "Print items..."
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 422)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.panUp)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Music Encyclopedia"
        CType(Me.picBand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxMember.ResumeLayout(False)
        Me.gbxMember.PerformLayout()
        Me.tbpBand.ResumeLayout(False)
        CType(Me.dgMembers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxLyric2.ResumeLayout(False)
        Me.gbxLyric2.PerformLayout()
        Me.panLyric.ResumeLayout(False)
        Me.tbpFindL.ResumeLayout(False)
        CType(Me.dgLyric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxFindL.ResumeLayout(False)
        Me.gbxFindL.PerformLayout()
        CType(Me.dgOwners, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxLyric1.ResumeLayout(False)
        Me.gbxLyric1.PerformLayout()
        Me.tbpLyric.ResumeLayout(False)
        Me.TabControl.ResumeLayout(False)
        Me.tbpDatabase.ResumeLayout(False)
        Me.tbpDatabase.PerformLayout()
        CType(Me.picOpen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panDbase.ResumeLayout(False)
        Me.tbpAdmin.ResumeLayout(False)
        Me.tbpAdmin.PerformLayout()
        CType(Me.picUvod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxColors.ResumeLayout(False)
        Me.gbxColors.PerformLayout()
        CType(Me.dgColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxAdmin.ResumeLayout(False)
        Me.gbxAdmin.PerformLayout()
        Me.tbpFindA.ResumeLayout(False)
        CType(Me.dgAlbum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxFindA.ResumeLayout(False)
        Me.tbpAlbum.ResumeLayout(False)
        Me.tbcAlbum.ResumeLayout(False)
        Me.tbpDisc.ResumeLayout(False)
        Me.gbxAlbum.ResumeLayout(False)
        Me.gbxAlbum.PerformLayout()
        CType(Me.DsEncyklopedie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCover, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpSongs.ResumeLayout(False)
        Me.gbxSongs.ResumeLayout(False)
        Me.panSongs.ResumeLayout(False)
        CType(Me.dgSongs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpOwners.ResumeLayout(False)
        Me.gbxOwners.ResumeLayout(False)
        Me.panOwners.ResumeLayout(False)
        Me.tbpBio.ResumeLayout(False)
        Me.gbxBio.ResumeLayout(False)
        Me.gbxBio.PerformLayout()
        Me.panBio.ResumeLayout(False)
        CType(Me.dgBio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpAbout.ResumeLayout(False)
        Me.gbxAbout.ResumeLayout(False)
        Me.gbxAbout.PerformLayout()
        CType(Me.picLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EPD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panUp.ResumeLayout(False)
        Me.cmsPrint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
