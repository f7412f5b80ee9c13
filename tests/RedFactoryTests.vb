Imports RedFactory

''' <summary>
''' Tests RedFactory's forms through their default instances, so each test resets those instances in
''' Dispose.
''' </summary>
Public Class RedFactoryTests
    Implements IDisposable

    ''' <summary>
    ''' The project's default-instance collection; setting a member to Nothing makes its next read
    ''' create a new form.
    ''' </summary>
    Private ReadOnly Forms As RedFactory.My.MyProject.MyForms = RedFactory.My.MyProject.Forms

    ' Each test starts with new default instances.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit calls Dispose after each test, so a form left open or disposed by one test is not
        ' the next test's instance.
        Forms.about = Nothing
        Forms.redicon = Nothing
        Forms.redfactory = Nothing
    End Sub

    <Fact>
    Public Sub Start_OpensMainWindowOnTop()
        Dim main As Form = CreatedMainForm(New RedFactory.My.MyApplication())
        Assert.Same(Forms.redfactory, main)
        main.Show()
        ' The main window must be topmost once shown; About takes this away and gives it back, as
        ' the next test checks.
        Assert.True(main.TopMost)
    End Sub

    <Fact>
    Public Sub About_ScrollsCreditsUpAndGivesTopMostBack()
        Forms.redfactory.Show()
        Forms.redfactory.redabout.PerformClick()
        Dim about As about = Forms.about
        Assert.True(about.Visible)
        Assert.False(Forms.redfactory.TopMost)
        ' The credits start below the window at 500 and rise by one pixel per tick.
        Assert.Equal(500, about.link.Top)
        For i As Integer = 1 To 400
            Tick(about.Loader)
        Next
        ' 400 ticks bring the link to 100, which still keeps the timer on; the 401st tick, to 99,
        ' stops it.
        Assert.True(about.Loader.Enabled)
        Tick(about.Loader)
        Assert.False(about.Loader.Enabled)
        Assert.Equal(99, about.link.Top)
        ' The final credit rises the same 401 pixels from 250, so it ends at -151.
        Assert.Equal(250 - 401, about.redfactofinal.Top)
        about.Close()
        Assert.True(Forms.redfactory.TopMost)

        ' The closed form was disposed, so this read gives a new default instance.
        about = Forms.about
        about.Show()
        Assert.False(Forms.redfactory.TopMost)
        ' Clicking the window itself also restores TopMost and disposes the form.
        about.about_Click(Nothing, EventArgs.Empty)
        Assert.True(Forms.redfactory.TopMost)
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutLink_RunsCmdStartWithTheWebsite()
        ' A cmd of the test's own, first on PATH, writes down what it was given.
        Dim dir As String = TempFolder()
        Dim given As String = Path.Combine(dir, "given")
        ' The script writes to a .part file and then renames it, so the file appears only when
        ' complete.
        File.WriteAllText(Path.Combine(dir, "cmd"), "#!/bin/sh" & vbLf & "echo ""$@"" > " & given & ".part && mv " & given & ".part " & given & vbLf)
        ' Without the execute bit, the shell would not run this cmd from PATH.
        Process.Start("chmod", "+x " & Path.Combine(dir, "cmd")).WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", dir & ":" & oldPath)
        Try
            Forms.about.Show()
            CallPrivate(Forms.about, "link_LinkClicked", Forms.about.link, Nothing)
            Assert.True(Pump(Function() File.Exists(given), 10))
            Assert.Equal("/C start http://www.selvazo.com/", File.ReadAllText(given).Trim())
        Finally
            ' PATH is restored even when an assertion fails.
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
    End Sub

    <Fact>
    Public Sub Red264Button_HidesMainWindowUntilRed264Ends()
        Dim main As RedFactory.redfactory = Forms.redfactory
        main.Show()
        main.red264.PerformClick()
        Dim icon As redicon = Forms.redicon
        ' The started process reports the runtime's name, so the newest process whose command line
        ' holds Red264.exe is found instead.
        Dim pgrep As Process = Process.Start(New ProcessStartInfo("pgrep", "-n -f Red264.exe") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Using red264 As Process = Process.GetProcessById(CInt(pgrep.StandardOutput.ReadToEnd()))
            Assert.Equal(red264.ProcessName, icon.garmezo_last_proc)
            Assert.False(main.Visible)
            Assert.True(icon.Garmezo_Start_ico.Visible)
            ' The logoff timer hides the tray window itself, leaving only the tray icon.
            Tick(icon.Garmezo_logoff)
            Assert.False(icon.Visible)
            ' While Red264 still runs, the watch tick keeps the main window hidden.
            Tick(icon.garmezo_last)
            Assert.False(main.Visible)
            red264.Kill()
            red264.WaitForExit()
        End Using
        ' The tray's own timer looks again every second.
        Assert.True(Pump(Function() main.Visible, 5))
        ' Once the watched process is gone, the tray shows the main window and disposes itself.
        Assert.True(icon.IsDisposed)
    End Sub

    <Fact>
    Public Sub HideButton_LeavesTrayIconUntilDoubleClick()
        Dim main As RedFactory.redfactory = Forms.redfactory
        main.Show()
        main.redhide.PerformClick()
        Dim icon As redicon = Forms.redicon
        Assert.False(main.Visible)
        Assert.Equal("JUSTHIDE", icon.garmezo_last_proc)
        ' With "JUSTHIDE" no process is watched, so the watch timer stays off.
        Assert.False(icon.garmezo_last.Enabled)
        CallPrivate(icon, "Garmezo_Start_ico_MouseDoubleClick", icon.Garmezo_Start_ico, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.True(main.Visible)
        Assert.True(icon.IsDisposed)
    End Sub

    <Fact>
    Public Sub TrayQuit_EndsTheProgram()
        ' The tray's quit item ends the program with End, so it runs in a child process and "not
        ' ended" must never print.
        Assert.DoesNotContain("not ended", RunChild("quit"))
    End Sub
End Class
