''' <summary>
''' Runs the built program as its own entry assembly, in an application domain of its own, so
''' that My.Application reads the program's assembly; notes what each window shows, opens one
''' menu item, presses the dialog's OK button and closes the main window.
''' </summary>
Public Class ProgramRun
    Inherits MarshalByRefObject

    ''' <summary>
    ''' Lines gathered over the run, one "Name: Text" per control in depth-first order plus one
    ''' "Menu &gt; items" per top menu; Run hands back a copy, as List(Of String) is serializable.
    ''' </summary>
    Private ReadOnly seen As New List(Of String)
    ''' <summary>
    ''' Ticks arrive through the message loop the program starts, so each check runs on the windows'
    ''' own thread.
    ''' </summary>
    Private WithEvents timer As New Timer With {.Interval = 100}
    ''' <summary>
    ''' Either empty, or a top menu's name followed by one of its drop-down items' names.
    ''' </summary>
    Private menuItem As String()
    Private dialog As Form
    Private ticks As Integer

    Public Shared Function Run(ByVal ParamArray menuItem As String()) As List(Of String)
        ' Copying the setup lets the new domain load the same assemblies as the test.
        Dim domain = AppDomain.CreateDomain("program", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            ' The watcher is built inside the new domain and reached through a proxy, so its timer
            ' and forms live where the program runs.
            Dim watcher = CType(domain.CreateInstanceAndUnwrap(GetType(ProgramRun).Assembly.FullName, GetType(ProgramRun).FullName), ProgramRun)
            watcher.Watch(menuItem)
            ' Returns only when the program's Main does, which is after its main window closes.
            domain.ExecuteAssembly(GetType(ConvertIcon_Desktop.ConvertIconMain).Assembly.Location)
            Return watcher.Result()
        Finally
            ' Unloading even on failure drops the program's forms and state, so each test starts
            ' fresh.
            AppDomain.Unload(domain)
        End Try
    End Function

    Public Sub Watch(ByVal menuItem As String())
        Me.menuItem = menuItem
        timer.Start()
    End Sub

    Public Function Result() As List(Of String)
        Return seen
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        ticks += 1
        ' Nothing is open until the program shows its first form.
        If Application.OpenForms.Count = 0 Then Return
        Dim main = Application.OpenForms(0)
        ' While a dialog is up it is the last open form; otherwise this is the main window again.
        Dim shown = Application.OpenForms(Application.OpenForms.Count - 1)
        If ticks > 100 Then
            ' Gives up after ten seconds, so that a window that does not close fails the test.
            shown.Close()
        ElseIf seen.Count = 0 AndAlso main.Visible Then
            ' seen.Count = 0 makes the main window be described only once.
            Describe(main)
            If menuItem.Length = 0 Then
                timer.Stop()
                main.Close()
            Else
                Dim menu = CType(main.Controls("MenuStrip2"), MenuStrip)
                Dim item = CType(menu.Items(menuItem(0)), ToolStripMenuItem).DropDownItems(menuItem(1))
                ' Queued, so the click runs after this Tick returns and a modal dialog it opens
                ' does not nest inside this handler.
                main.BeginInvoke(New MethodInvoker(AddressOf item.PerformClick))
            End If
        ElseIf dialog Is Nothing AndAlso shown IsNot main AndAlso shown.Visible Then
            ' Keeping the dialog makes it be described and clicked once; later ticks only wait for
            ' it to hide.
            dialog = shown
            Describe(dialog)
            ' Found recursively, since the button may sit inside a nested panel.
            CType(dialog.Controls.Find("OKButton", True)(0), Button).PerformClick()
        ElseIf dialog IsNot Nothing AndAlso Not dialog.Visible Then
            timer.Stop()
            ' Added last, which the tests check with seen.Last().
            seen.Add("closed")
            main.Close()
        End If
    End Sub

    Private Sub Describe(ByVal parent As Control)
        ' For example "ConvertIconMain: ConvertIcon Desktop", listed before any child.
        seen.Add(parent.Name & ": " & parent.Text)
        For Each c As Control In parent.Controls
            Describe(c)
            If TypeOf c Is MenuStrip Then
                For Each item As ToolStripMenuItem In CType(c, MenuStrip).Items
                    ' For example "Help > About, Contact".
                    seen.Add(item.Text & " > " & String.Join(", ", item.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text)))
                Next
            End If
        Next
    End Sub

End Class

Public Class ProgramTests

    Private Const Credit = "Program Created By BranoVel Software 2009-2010, Script For The Convert Icon By PunkLabs"

    <Fact>
    Public Sub StartShowsTheMainWindowWithItsMenuFlashAreaAndCredit()
        Dim seen = ProgramRun.Run()
        ' The first line is the main form itself, since Describe adds a parent before its
        ' children.
        Assert.Equal("ConvertIconMain: ConvertIcon Desktop", seen(0))
        Assert.Contains("File > Exit", seen)
        Assert.Contains("Help > About, Contact", seen)
        ' The Flash control has no text, so its line ends after the colon.
        Assert.Contains("AxShockwaveFlash1: ", seen)
        Assert.Contains("LabelCredit: " & Credit, seen)
    End Sub

    <Fact>
    Public Sub AboutShowsTheAssemblyInformationAndOkClosesIt()
        Dim seen = ProgramRun.Run("HelpToolStripMenuItem", "AboutToolStripMenuItem")
        Assert.Contains("AboutBox: About ConvertIcon Desktop", seen)
        Assert.Contains("LabelProductName: ConvertIcon Desktop", seen)
        ' The expected version comes from the assembly, not a fixed string.
        Assert.Contains("LabelVersion: Version " & GetType(ConvertIcon_Desktop.AboutBox).Assembly.GetName().Version.ToString(), seen)
        Assert.Contains("LabelCopyright: Copyright © BranoVel Software 2009-2010", seen)
        Assert.Contains("LabelCompanyName: BranoVel Software", seen)
        Assert.Contains("TextBoxDescription: " & Credit, seen)
        Assert.Equal("closed", seen.Last())
    End Sub

    <Fact>
    Public Sub ContactNamesTheMakerAndOkClosesIt()
        Dim seen = ProgramRun.Run("HelpToolStripMenuItem", "ContactToolStripMenuItem")
        Assert.Contains(seen, Function(s) s.StartsWith("LabelContact: ") AndAlso s.Contains("BranoVel Software"))
        Assert.Equal("closed", seen.Last())
    End Sub

    <Fact>
    Public Sub FileExitEndsTheProcess()
        ' End stops the whole process, so the built program runs in a process of its own, and
        ' xdotool clicks File, then Exit, as a user would.
        Dim program = Process.Start("mono", """" & GetType(ConvertIcon_Desktop.ConvertIconMain).Assembly.Location & """")
        Try
            ' xdotool waits for a visible window titled exactly so, then clicks File and Exit at
            ' offsets within it; timeout stops it after twenty seconds.
            Process.Start("timeout", "20 xdotool search --sync --onlyvisible --name ""^ConvertIcon Desktop$"" sleep 1 " &
                "mousemove --window %1 30 14 click 1 sleep 1 mousemove --window %1 38 39 click 1").WaitForExit()
            Assert.True(program.WaitForExit(10000))
            Assert.Equal(0, program.ExitCode)
        Finally
            ' A program still running after a failure is killed, so it is not left open.
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

End Class
