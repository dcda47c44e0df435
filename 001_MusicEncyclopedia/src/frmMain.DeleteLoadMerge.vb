' Manages the list of .hes database files on the form: it deletes the selected file, loads and
' describes every file in a folder on a background worker, and starts a merge. Loading has three
' stages. threadLoadDatabases clears the list and disables the tabs. The worker's DoWork calls
' showDatabase for each file, which uses statusDBase to tell an XML file from an OLE DB database.
' RunWorkerCompleted then reports the count and restores the form. The Info64 field is shared by
' statusDBase and the completion handler to gather paths that need a one-time warning.
Imports VB = Microsoft.VisualBasic
Imports Fs = System.IO
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.FileIO
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Delete Database"
    ''' <summary>
    ''' Asks before deleting the file named by SD. The default button is No, so pressing Enter
    ''' cancels.
    ''' </summary>
    Private Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDel.Click
        Dim dTitle As String = If(bLge, "Smazání databáze", "Delete database")
        Inform(dTitle, 0)
        Dim dText As String = ""

        If bLge Then dText &= "Opravdu chcete smazat databázi " Else dText &= "Are you sure you want to delete database "
        dText &= SD.Title & NR & If(bLge, "z ", "from ") & SD.FullName & " ?"
        Dim response As MsgBoxResult = _
            MsgBox(dText, MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, dTitle)
        If response = MsgBoxResult.Yes Then
            ' If KillFile reports failure the method stops, so the list row and the messages stay
            ' unchanged.
            If Not KillFile(SD.FullName, True) Then Exit Sub
            ' The list item is removed only after the file is gone. This relies on a row being
            ' selected.
            lvwDatabase.SelectedItems(0).Remove()
            Inform(If(bLge, "Databáze ", "Database ") & SD.Title & If(bLge, " smazána z", " was deleted from") & NR & SD.FullName, 2)
            Inform(If(bLge, "databáze smazána", "database was deleted"), -1)
        Else
            Inform(If(bLge, "smazání zrušeno.", "option NO."), 2)
            ' On cancel the file and the list are left as they are, and StateIndexChanged is
            ' called again.
            StateIndexChanged()
        End If
    End Sub
#End Region

#Region "Load database"
    ''' <summary>
    ''' All form changes happen here on the UI thread before the worker starts. Both handlers are
    ''' attached before RunWorkerAsync. Clearing the list means every load rebuilds it from scratch.
    ''' </summary>
    Private Sub threadLoadDatabases()
        TabControl.Enabled = False
        Inform(If(bLge, "Hledám databáze...", "Searching databases..."), 0)
        lvwDatabase.Items.Clear()
        Me.Cursor = Cursors.WaitCursor
        Dim bgwLoadDatabases As New BackgroundWorker
        AddHandler bgwLoadDatabases.DoWork, AddressOf bgwLoadDatabases_DoWork
        AddHandler bgwLoadDatabases.RunWorkerCompleted, AddressOf bgwLoadDatabases_RunWorkerCompleted
        bgwLoadDatabases.RunWorkerAsync()
    End Sub

    Private Sub bgwLoadDatabases_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' A non-empty CLdBase replaces CestaData through GetPath and is then cleared, so it
        ' affects one load only. Later loads reuse CestaData.
        If CLdBase <> "" Then
            CestaData = GetPath(CLdBase)
            CLdBase = ""
        End If
        ' GetFiles is called without a search option, so only .hes files directly in the folder
        ' are scanned. Each one becomes a list row through showDatabase, running on the worker
        ' thread.
        For Each DBase As String In IO.Directory.GetFiles(CestaData, "*.hes")
            showDatabase(New IO.FileInfo(DBase))
        Next
    End Sub

    Private Sub bgwLoadDatabases_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        ' A database that could not be read ended the search; the databases after it are not listed.
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Exclamation, e.Error.Source)
        Inform(lvwDatabase.Items.Count & If(bLge, " databáze nalezeny.", " databases were found."), 2)
        ' Info64 is "" when there is nothing to report, a list of paths collected by statusDBase,
        ' or "informed" once the warning has been shown. The warning is not repeated on later
        ' loads unless Info64 is reset.
        If Info64 <> "" And Info64 <> "informed" Then
            MessageBox.Show((If(bLge, "Databáze: ", "Databases: ")) & NR & Info64 & NR &
                            If(bLge, "V 64-bitovém systému není podporováno Jet.OLEDB rozhraní.", "64bit systems do Not suppport Jet.OLEDB connection.") & NR &
                            If(bLge, "Musíte převést databáze na nový typ v 32-bitovém systému.", "You have to convert database to new type in 32bit system."),
                            Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Info64 = "informed"
        End If
        StateIndexChanged()
        Me.Cursor = Cursors.Default
        TabControl.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns "ready" if the file reads as XML up to a Main element or to its end. Returns "old"
    ''' if it opens as an OLE DB connection built by ConnStr. Returns "errOLE" for a Jet.OLEDB
    ''' failure before the warning has been given. Returns "error" otherwise, after passing the
    ''' message to Inform.
    ''' </summary>
    Private Function statusDBase(ByVal dbFullName As String) As String
        Dim Status As String
        Try 'Je nová databáze ?
            Using reader As XmlTextReader = New XmlTextReader(dbFullName)
                ' Setting XmlResolver to Nothing stops the reader from fetching external resources
                ' that the file refers to.
                reader.XmlResolver = Nothing
                ' Reading stops at the first Main element, or at the end of the file if there is
                ' none. Malformed XML throws and sends the file on to the OLE DB check.
                While reader.Read()
                    Select Case reader.NodeType
                        Case XmlNodeType.Element
                            Select Case reader.Name
                                Case "Main"
                                    Exit While
                            End Select
                    End Select
                End While
            End Using
            Status = "ready"
        Catch ex As Exception 'Je stará databáze ?
            Try
                Dim dbConn As OleDbConnection = New OleDbConnection(ConnStr(dbFullName))
                dbConn.Open()
                Status = "old"
                dbConn.Close()
            Catch ex2 As Exception 'Databáze není podporována !
                ' Once Info64 is "informed", Jet.OLEDB failures are reported as ordinary errors
                ' and no longer added to the list.
                If ex2.Message.Contains("Jet.OLEDB") And Info64 <> "informed" Then
                    Info64 &= dbFullName & NR
                    Status = "errOLE"
                Else
                    Inform("err=" & ex2.Message & If(bLge, ":soubor=", ":file=") & dbFullName, 3)
                    Status = "error"
                End If
            End Try
        End Try
        Return Status
    End Function

    Private Sub showDatabase(ByRef Soubor As System.IO.FileInfo)
        Dim dbStatus As String = ""
        Dim ListItem As New ListViewItem
        ListItem.Tag = Soubor.FullName
        ListItem.Text = Soubor.Name

        ' Error statuses get only a status column. An old database fills the row from its Main
        ' table. An XML file fills it by scanning elements.
        dbStatus = statusDBase(Soubor.FullName)
        If dbStatus = "error" Or dbStatus = "errOLE" Then
            ListItem.SubItems.Add(dbStatus)
        ElseIf dbStatus = "old" Then 'pro starou databázi
            Dim dbConn As OleDbConnection = _
                New OleDbConnection(ConnStr(Soubor.FullName))
            Dim dbComm As OleDbCommand = _
                New OleDbCommand("sel", dbConn)
            dbComm.CommandText = "SELECT * FROM Main"
            Dim dbAdapter As OleDbDataAdapter = _
                New OleDbDataAdapter(dbComm)
            Dim DataB As New DataSet
            Try
                ' If Fill fails, the status becomes "error" and the message is shown. The cursor
                ' is reset first so the wait cursor does not stay during the message box. Adapter,
                ' command and connection are disposed either way.
                dbAdapter.Fill(DataB)
            Catch ex As Exception
                dbStatus = "error"
                Dim reply As MsgBoxResult
                Me.Cursor = Cursors.Default
                reply = MsgBox(ex.Message, 48, ex.Source)
            End Try
            dbAdapter.Dispose()
            dbComm.Dispose()
            dbConn.Dispose()
            ListItem.SubItems.Add(dbStatus)
            If Not (dbStatus = "error") And Not (dbStatus = "errOLE") Then
                ' Only the first row of Main is used, and its columns fill the same sub-items as
                ' the XML branch.
                With DataB.Tables(0).Rows(0)
                    ListItem.Text = .Item("umelec").ToString
                    ListItem.SubItems.Add(.Item("stavba").ToString)
                    ListItem.SubItems.Add(CDate(.Item("zalozeno")).ToShortDateString & "-" & CDate(.Item("zmeneno")).ToShortDateString)
                    ListItem.SubItems.Add(.Item("zakladatel").ToString)
                    ListItem.SubItems.Add(.Item("kontakt").ToString)
                    ' Size is rounded to the nearest thousand bytes: 1499 bytes gives Int(1.999) =
                    ' 1, so "1kB"; 1500 bytes gives Int(2.0) = 2, so "2kB".
                    ListItem.SubItems.Add(Int(FileLen(Soubor.FullName) / 1000 + 0.5) & "kB")
                End With
            End If
        Else
            ' The status becomes "open" only when the path matches OD and OD.State is "open", and
            ' then the row is preselected. Otherwise it stays "ready" from statusDBase.
            If Soubor.FullName = OD.FullName And OD.State = "open" Then
                dbStatus = "open"
                ListItem.Selected = True
            End If
            Dim zalozeno As Date, zmeneno As Date, zakladatel As String = "", kontakt As String = ""
            Dim umelec As String = "", stavba As String = "", heslo As String = ""
            Dim XFields As Integer

            ' xMaxFields equals the number of element names matched below. Repeats of one element
            ' also count toward it.
            Const xMaxFields As Integer = 7
            Using reader As XmlTextReader = New XmlTextReader(Soubor.FullName)
                reader.XmlResolver = Nothing

                While reader.Read()
                    Select Case reader.NodeType
                        Case XmlNodeType.Element
                            Select Case reader.Name
                                Case "heslo"
                                    ' Read moves from the element to its content node, so Value
                                    ' holds the element's text.
                                    reader.Read()
                                    XFields += 1
                                    heslo = reader.Value
                                Case "umelec"
                                    reader.Read()
                                    XFields += 1
                                    umelec = reader.Value
                                Case "stavba"
                                    reader.Read()
                                    XFields += 1
                                    stavba = reader.Value
                                Case "zalozeno"
                                    reader.Read()
                                    XFields += 1
                                    zalozeno = CDate(reader.Value)
                                Case "zmeneno"
                                    reader.Read()
                                    XFields += 1
                                    zmeneno = CDate(reader.Value)
                                Case "zakladatel"
                                    reader.Read()
                                    XFields += 1
                                    zakladatel = reader.Value
                                Case "kontakt"
                                    reader.Read()
                                    XFields += 1
                                    kontakt = reader.Value
                            End Select
                    End Select
                    ' Reading stops after the seventh match instead of scanning the rest of the
                    ' file.
                    If XFields = xMaxFields Then
                        Exit While
                    End If
                End While
            End Using
            ' The key joins zalozeno's day, month and year without zero padding (5 March 2010
            ' gives "5.3.2010") with dbPassword. It therefore depends on zalozeno having been read
            ' above.
            Dim TmpCipher As String = zalozeno.Day & "." & zalozeno.Month & "." & zalozeno.Year
            Dim myEncryption As New StringEncryption(TmpCipher & dbPassword)
            ' umelec, zakladatel and kontakt are decrypted only when heslo decrypts to a non-empty
            ' string; otherwise they are shown as stored. stavba and the dates are never
            ' decrypted.
            If myEncryption.Decrypt(heslo) <> "" Then
                umelec = myEncryption.Decrypt(umelec)
                zakladatel = myEncryption.Decrypt(zakladatel)
                kontakt = myEncryption.Decrypt(kontakt)
            End If
            ListItem.Text = umelec
            ListItem.SubItems.Add(dbStatus)
            ListItem.SubItems.Add(stavba)
            ListItem.SubItems.Add(zalozeno.ToShortDateString & "-" & zmeneno.ToShortDateString)
            ListItem.SubItems.Add(zakladatel)
            ListItem.SubItems.Add(kontakt)
            ListItem.SubItems.Add(Int(FileLen(Soubor.FullName) / 1000 + 0.5) & "kB")
        End If

        ListViewAdd(lvwDatabase, ListItem)
    End Sub
#End Region

#Region "Merge Database"
    ''' <summary>
    ''' Confirms merging data from OD into SD. Style 36 is YesNo plus Question, with the first
    ''' button as default.
    ''' </summary>
    Private Sub cmdMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMerge.Click
        Dim dText As String = ""

        If bLge Then dText &= "Opravdu chcete přidat nové data" & NR & NR Else dText &= "Are you sure you want to add new data" & NR & NR
        dText &= If(bLge, "z ", "from ") & OD.Title & " " & OD.FullName & NR & NR
        dText &= If(bLge, "do ", "to ") & SD.Title & " " & SD.FullName & " ?"

        Dim response As MsgBoxResult = _
            MsgBox(dText, 36, If(bLge, "Sloučení", "MERGE"))
        If response = MsgBoxResult.No Then Exit Sub

        ' The progress bar is made visible before the worker starts.
        pbr.Visible = True

        threadMergeDatabase()
    End Sub

    ''' <summary>
    ''' Follows the same pattern as threadLoadDatabases: the tabs are disabled and the wait cursor
    ''' set on the UI thread, and both handlers are attached before RunWorkerAsync.
    ''' </summary>
    Private Sub threadMergeDatabase()
        TabControl.Enabled = False
        Inform(If(bLge, "Sloučení databází", "Merge databases"), 0)
        Me.Cursor = Cursors.WaitCursor
        Dim bgwMerge As New BackgroundWorker
        AddHandler bgwMerge.DoWork, AddressOf bgwMergeDatabase_DoWork
        AddHandler bgwMerge.RunWorkerCompleted, AddressOf bgwMergeDatabase_RunWorkerCompleted
        bgwMerge.RunWorkerAsync()
    End Sub

#End Region
End Class
