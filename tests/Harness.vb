Imports System.Threading
Imports Music_Encyclopedia

''' <summary>
''' Runs the program's main window in the test process as a user would: on its own UI thread, in a
''' fresh data folder, with its modal dialogs answered by clicking their buttons.
''' </summary>
Module Harness

    ''' <summary>The data folder of the test: the home folder holds "Music Encyclopedia".</summary>
    Public Home As String

    Public ReadOnly Property DataFolder As String
        Get
            Return Path.Combine(Home, "Music Encyclopedia")
        End Get
    End Property

    Private ReadOnly Work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private UI As Thread

    ''' <summary>
    ''' Runs the body on the one UI thread of the tests and waits for it; what it throws fails the
    ''' test. The windows it leaves open are closed.
    ''' </summary>
    Sub OnUIThread(ByVal Body As Action)
        If UI Is Nothing Then
            UI = New Thread(Sub()
                                For Each Job As Action In Work.GetConsumingEnumerable
                                    Job()
                                Next
                            End Sub)
            UI.IsBackground = True
            UI.SetApartmentState(ApartmentState.STA)
            UI.Start()
        End If
        Dim Failure As Exception = Nothing
        Dim Done As New ManualResetEventSlim
        Work.Add(Sub()
                     Try
                         Body()
                     Catch ex As Exception
                         Failure = ex
                     Finally
                         For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                             f.Dispose()
                         Next
                         Done.Set()
                     End Try
                 End Sub)
        Done.Wait()
        If Failure IsNot Nothing Then Throw New Exception(Failure.ToString, Failure)
    End Sub

    ''' <summary>An empty data folder in the tests' home folder (test.runsettings), with the
    ''' language saved as frmLingua saves it.</summary>
    Sub NewHome(Optional ByVal Lingua As String = "English")
        Home = Environment.GetEnvironmentVariable("HOME")
        Directory.CreateDirectory(Home)
        For Each Folder As String In Directory.GetDirectories(Home).Where(Function(d) Path.GetFileName(d) <> ".mono")
            Directory.Delete(Folder, True)
        Next
        Directory.CreateDirectory(DataFolder)
        ' The host stand-ins come first on the PATH, where Mono looks for a link (see LinkStandIn).
        Dim Hosts As String = Path.Combine(Home, "hosts")
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(Hosts) Then
            Environment.SetEnvironmentVariable("PATH", Hosts & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        SaveSetting("MusicEncyclopedia", "Setting", "Language", Lingua)
        modMain.CLdBase = ""
        modMain.OD = Nothing
        modMain.SD = Nothing
        ReDim modMain.Colors(2)
    End Sub

    ''' <summary>Starts the main window as My.Application does and waits for the list.</summary>
    Function StartProgram() As frmMain
        Dim f As frmMain = Music_Encyclopedia.My.MyProject.Forms.frmMain
        f.Show()
        WaitFor(Function() f.TabControl.Enabled)
        Return f
    End Function

    ''' <summary>Starts the program and opens the database.</summary>
    Function StartAndOpen(ByVal Artist As String) As frmMain
        Dim f = StartProgram()
        OpenDatabase(f, Artist)
        Return f
    End Function

    ''' <summary>Selects the database in the list and opens it with the Open button.</summary>
    Sub OpenDatabase(ByVal f As frmMain, ByVal Artist As String)
        f.lvwDatabase.Items.Cast(Of ListViewItem).First(Function(i) i.Text = Artist).Selected = True
        f.cmdOpen.PerformClick()
        WaitFor(Function() f.TabControl.Enabled)
    End Sub

    ''' <summary>A small program standing in for a host program (a player, the program that opens
    ''' a link): it writes its arguments into a file of the home folder named after it.</summary>
    Function HostStandIn(ByVal Name As String) As String
        Dim Script As String = Path.Combine(Home, "hosts", Name)
        Directory.CreateDirectory(Path.GetDirectoryName(Script))
        File.WriteAllText(Script, "#!/bin/sh" & vbLf & "echo ""$@"" >> """ & Said(Name) & """" & vbLf)
        Process.Start(New ProcessStartInfo("chmod", "+x """ & Script & """") With {.UseShellExecute = False}).WaitForExit()
        File.Delete(Said(Name))
        Return Script
    End Function

    ''' <summary>
    ''' Mono 6.8 finds xdg-open for a link but then gives up without starting it, so a link opens
    ''' only as a program of that name on the PATH: the stand-in of the link is put there.
    ''' </summary>
    Sub LinkStandIn(ByVal Link As String)
        HostStandIn(Link)
    End Sub

    Private Function Said(ByVal Name As String) As String
        Return Path.Combine(Home, Path.GetFileName(Name) & ".txt")
    End Function

    ''' <summary>What the host stand-in was started with, once it has been.</summary>
    Function HostArguments(ByVal Name As String) As String
        WaitFor(Function() File.Exists(Said(Name)) AndAlso File.ReadAllText(Said(Name)).EndsWith(vbLf))
        Return File.ReadAllText(Said(Name)).Trim
    End Function

    ''' <summary>Clicks a control that has no PerformClick, such as a label or a link.</summary>
    Sub ClickOn(ByVal Target As Control)
        If TypeOf Target Is LinkLabel Then
            Dim Link As LinkLabel = CType(Target, LinkLabel)
            GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Link, {New LinkLabelLinkClickedEventArgs(Link.Links(0))})
        Else
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
        End If
    End Sub

    ''' <summary>Raises a control's event through its protected On... method, as a user's mouse
    ''' or keyboard does: Raise(grid, "OnDoubleClick", EventArgs.Empty).</summary>
    Sub Raise(ByVal Target As Control, ByVal Method As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {Args})
    End Sub

    ''' <summary>Types into a bound box and leaves it: leaving validates the box, which carries the
    ''' text into the database row.</summary>
    Sub Typed(ByVal Box As Control, ByVal Text As String)
        Box.Text = Text
        Raise(Box, "OnValidating", New ComponentModel.CancelEventArgs)
        Raise(Box, "OnValidated", EventArgs.Empty)
    End Sub

    ''' <summary>A left click on the first cell of a grid's row, or on the row's header left of
    ''' it, as the mouse gives it.</summary>
    Sub ClickOnRow(ByVal Grid As DataGrid, ByVal Row As Integer, Optional ByVal OnHeader As Boolean = False)
        Dim Cell As Drawing.Rectangle = Grid.GetCellBounds(Row, 0)
        Dim Click As New MouseEventArgs(MouseButtons.Left, 1, Cell.X + If(OnHeader, -5, 2), Cell.Y + 2, 0)
        Raise(Grid, "OnMouseDown", Click)
        Raise(Grid, "OnMouseUp", Click)
    End Sub

    ''' <summary>A double-click with the left button on a grid.</summary>
    Sub DoubleClickOn(ByVal Grid As DataGrid)
        Raise(Grid, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Raise(Grid, "OnDoubleClick", EventArgs.Empty)
    End Sub

    ''' <summary>A small black picture file for the picture dialogs.</summary>
    Function PictureFile() As String
        Dim File As String = Path.Combine(Home, "picture.png")
        Using Picture As New Drawing.Bitmap(120, 120, Drawing.Imaging.PixelFormat.Format24bppRgb)
            Picture.Save(File, Drawing.Imaging.ImageFormat.Png)
        End Using
        Return File
    End Function

    ''' <summary>Pumps the window's messages until the condition holds.</summary>
    Sub WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 30)
        Dim Limit As Date = Now.AddSeconds(Seconds)
        Do Until Condition()
            If Now > Limit Then Throw New TimeoutException("The window did not get there in time; open: " &
                String.Join(" | ", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Text & ": " & String.Join(", ", Controls(Of Control)(f).Where(Function(c) TypeOf c Is Label).Select(Function(c) c.Text)))))
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Answers the next modal dialogs in turn, one step each, while the caller's action runs.
    ''' Every step must be used up; a dialog still open 15 s after the last step is closed and
    ''' fails the test.
    ''' </summary>
    Sub Answering(ByVal Action As Action, ByVal ParamArray Steps() As Action(Of Form))
        Dim Queue As New Queue(Of Action(Of Form))(Steps)
        Dim Answered As New HashSet(Of Form)
        Dim Idle As Integer
        Dim Stuck As String = Nothing
        Dim Timer As New System.Windows.Forms.Timer With {.Interval = 150}
        AddHandler Timer.Tick, Sub()
                                   Dim Dialogs = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso Not TypeOf f Is frmMain).ToList
                                   Dim NewOne = Dialogs.FirstOrDefault(Function(f) Not Answered.Contains(f))
                                   If NewOne IsNot Nothing AndAlso Queue.Count > 0 Then
                                       Answered.Add(NewOne)
                                       Queue.Dequeue()(NewOne)
                                   ElseIf Dialogs.Count > 0 AndAlso Queue.Count = 0 Then
                                       Idle += 1
                                       If Idle > 100 Then
                                           Stuck = Dialogs(0).Text
                                           Dialogs.ForEach(Sub(f) f.Close())
                                       End If
                                   End If
                               End Sub
        Timer.Start()
        Try
            Action()
            WaitFor(Function() Queue.Count = 0, 20)
        Finally
            Timer.Stop()
        End Try
        If Stuck IsNot Nothing Then Throw New InvalidOperationException("A dialog was left open: " & Stuck)
    End Sub

    Function Controls(Of T As Control)(ByVal Parent As Control) As IEnumerable(Of T)
        Dim Found As New List(Of T)
        For Each c As Control In Parent.Controls
            If TypeOf c Is T Then Found.Add(CType(c, T))
            Found.AddRange(Controls(Of T)(c))
        Next
        Return Found
    End Function

    ''' <summary>Clicks the button of the dialog with this caption.</summary>
    Function Click(ByVal Caption As String) As Action(Of Form)
        Return Sub(f)
                   Dim Button As Button = Controls(Of Button)(f).First(Function(b) b.Text.Replace("&", "") = Caption)
                   ' Clicked after the timer's tick, so a dialog that the click opens is answered too.
                   f.BeginInvoke(New MethodInvoker(AddressOf Button.PerformClick))
               End Sub
    End Function

    ''' <summary>Types the text into the dialog's first box (an input box or the file name of a
    ''' file dialog) and clicks the button.</summary>
    Function Type(ByVal Text As String, ByVal Caption As String) As Action(Of Form)
        Return Sub(f)
                   Dim Box As Control = Controls(Of ComboBox)(f).Where(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Cast(Of Control).Concat(Controls(Of TextBox)(f)).First()
                   Box.Text = Text
                   Click(Caption)(f)
               End Sub
    End Function

    ''' <summary>Keeps the dialog's text, then clicks the button.</summary>
    Function Read(ByVal Into As List(Of String), ByVal Caption As String) As Action(Of Form)
        Return Sub(f)
                   Into.Add(f.Text & vbLf & String.Join(vbLf, Controls(Of Control)(f).Select(Function(c) c.Text)))
                   Click(Caption)(f)
               End Sub
    End Function

End Module
