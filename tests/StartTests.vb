''' <summary>
''' Tests start-up in three ways: the main window's state and log output in-process, template
''' copying by running the built executable under mono with HOME set to a fresh folder, and the
''' About box labels. The in-process tests use StartedProgram, whose disposal closes the window and
''' the log writer. The out-of-process test has no exit signal, so it waits for a known file to
''' appear and then kills the process.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartWritesLogAndDisablesSave()
        Using p As New StartedProgram
            Assert.Equal("CIRAS-3 PC Utility", p.Form.Text)
            Assert.False(p.Form.tsmiSave.Enabled)
            Assert.False(p.Form.tsmiSaveAs.Enabled)
            ' Started 2^31 ms ago: the tick counter has changed sign since.
            gStartTickCount = Environment.TickCount Xor Integer.MinValue
            DebugLogWriteLineTS("after the wrap")
            ' Restores a normal start so later log lines get ordinary elapsed times.
            gStartTickCount = Environment.TickCount
            Dim log As String
            ' FileShare.ReadWrite allows reading while the program's log writer still holds the
            ' file open.
            Using r As New StreamReader(New FileStream(Path.Combine(gAppPath, "debuglog.txt"), FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                log = r.ReadToEnd()
            End Using
            Assert.Contains("***** starting CIRAS3_PC_Utility version 2.00", log)
            Dim wrapped As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(log, "\((\d+)\)  after the wrap")
            ' The parenthesised elapsed value must be at least 2^31, so it was not wrapped to a
            ' negative number; the whole log is the failure message.
            Assert.True(wrapped.Success AndAlso Long.Parse(wrapped.Groups(1).Value) >= 2147483648L, log)
        End Using
    End Sub

    ''' <summary>
    ''' Runs the program itself with HOME at a new folder: the first start copies every template,
    ''' the next one keeps a file the user changed.
    ''' </summary>
    <Fact>
    Public Sub FirstStartCopiesTemplatesAndLaterStartsKeepUserEdits()
        ' A GUID-named HOME ensures the first run finds no per-user files.
        Dim home As String = Path.Combine(Path.GetTempPath(), "ciras3-home-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(home)
        Dim settings As String = Path.Combine(home, "PelreZo", "Ciras3_PC_Utility", "Settings")
        Dim scripts As String = Path.Combine(home, "PelreZo", "Ciras3_PC_Utility", "Response")
        ' The scripts are copied last, and "T heating.xml" last of all.
        Dim lastCopied As String = Path.Combine(scripts, "T heating.xml")

        RunProgramUntil(home, lastCopied)
        For Each f As String In {"AnalyzerOnly.xml", "CPY-4.xml", "PLC3-CFM3.xml", "PLC3.xml", "Probe.xml", "SRC-1.xml"}
            Assert.True(File.Exists(Path.Combine(settings, f)), f)
        Next
        For Each f As String In {"ACi script_C3 plant.xml", "ACi script_C4 plant.xml", "Default_RAMP.xml", "Light script_1.xml", "Light script_C4 plant.xml", "Script_ACi.xml", "T cooling.xml", "T heating.xml"}
            Assert.True(File.Exists(Path.Combine(scripts, f)), f)
        Next

        ' Edits one settings file and deletes only the last script, so the second run copies again
        ' and waiting on that script shows copying is done.
        File.WriteAllText(Path.Combine(settings, "PLC3.xml"), "edited")
        File.Delete(lastCopied)
        RunProgramUntil(home, lastCopied)
        Assert.Equal("edited", File.ReadAllText(Path.Combine(settings, "PLC3.xml")))
    End Sub

    Private Sub RunProgramUntil(ByVal aHome As String, ByVal aFile As String)
        ' UseShellExecute must be False for the HOME override to reach the process.
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(Application.StartupPath, "Ciras3PC.exe") & """")
        info.UseShellExecute = False
        info.EnvironmentVariables("HOME") = aHome
        Using proc As Process = Process.Start(info)
            Dim waited As Integer = 0
            ' Polls every 200 ms for at most 60 s, as the program never exits by itself.
            While Not File.Exists(aFile) AndAlso waited < 60000
                Threading.Thread.Sleep(200)
                waited += 200
            End While
            proc.Kill()
            proc.WaitForExit()
        End Using
        ' Checked after the kill, so a timeout still ends the process before failing.
        Assert.True(File.Exists(aFile), "the program did not copy " & aFile)
    End Sub

    <Fact>
    Public Sub AboutShowsVersionAndCopyright()
        Using about As New AboutBox1
            ' Shown first so its load-time code runs before the labels are read.
            about.Show()
            Assert.Equal("Version 2.00", about.lblVersion.Text)
            Assert.Equal("Copyright 2017", about.lblCopyright.Text)
        End Using
    End Sub
End Class
