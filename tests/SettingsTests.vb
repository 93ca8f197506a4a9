Imports System.Net

''' <summary>
''' Settings (CL_Settings from Form1's Settings button), page 2, backup and the update from the
''' update server stand-in (stubs/update_server).
''' </summary>
Public Class SettingsTests
    Implements IDisposable

    ' The next test starts with no screen open.
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub() Dispose_open_forms(""))
    End Sub

    ''' <summary>Starts the stand-in on a free port serving a folder with the version file; points the setting at it.</summary>
    Private Shared Function Serve(version As String, Optional zip As Byte() = Nothing) As Process
        ' The server folder sits under the work folder. The version text is written exactly as
        ' given, so a trailing newline passed by a test reaches the program.
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Ui.Work, "server")).FullName
        File.WriteAllText(Path.Combine(dir, "clever_version.txt"), version)
        ' Example: version "1.0.1" gives clever_ffmpeg_gui_101.zip.
        If zip IsNot Nothing Then File.WriteAllBytes(Path.Combine(dir, "clever_ffmpeg_gui_" & version.Replace(".", "") & ".zip"), zip)
        ' Binding to port 0 lets the system pick a free port. The listener is stopped at once so
        ' the server process can bind that port.
        Dim l As New Sockets.TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Dim p = Process.Start(New ProcessStartInfo(Path.Combine(Ui.Repo, "stubs", "update_server", "update_server"), """" & dir & """ " & port) With {.UseShellExecute = False, .RedirectStandardError = True})
        ' Tries to connect every 100 ms for up to 20 s. Past the deadline it rethrows the last
        ' SocketException, and each successful connection is closed at once.
        Dim until As Date = Now.AddSeconds(20)
        Do
            Try
                Using c As New Sockets.TcpClient("127.0.0.1", port)
                End Using
                Exit Do
            Catch ex As Sockets.SocketException
                If Now > until Then Throw
                Threading.Thread.Sleep(100)
            End Try
        Loop
        ' The setting points at the server with a trailing slash.
        Ui.Run(Sub() My.Settings.update_server = "http://127.0.0.1:" & port & "/")
        ' The process is returned so the caller can kill it in its Finally block.
        Return p
    End Function

    ''' <summary>Opens CL_Settings with Form1's button, as a user does, and waits for the version check.</summary>
    Private Shared Sub Open_settings()
        ' Form1 is shown first because the previous Dispose closed every screen.
        Ui.Run(Sub() My.Forms.Form1.Show())
        Ui.Post(Sub() My.Forms.Form1.Button_Settings.PerformClick())
        ' A visible Button5 is taken as the sign that the version check has finished.
        Ui.WaitFor(Function() My.Forms.CL_Settings.Visible AndAlso My.Forms.CL_Settings.Button5.Visible)
    End Sub

    Private Shared Sub Close_settings()
        Ui.Run(Sub() My.Forms.CL_Settings.Button1.PerformClick())
        ' Waits until no CL_Settings instance is left open, not just until it is hidden.
        Ui.WaitFor(Function() My.Forms.Form1.Visible AndAlso Not Application.OpenForms.OfType(Of CL_Settings).Any())
    End Sub

    ''' <summary>
    ''' The program folder, where the exe and its .bck backups lie.
    ''' </summary>
    Private Shared ReadOnly App_dir As String = Path.GetDirectoryName(GetType(CL_Settings).Assembly.Location)

    <Fact>
    Public Sub Changed_folders_are_used_at_the_next_start()
        Ui.Start()
        Dim ff2 As String = Directory.CreateDirectory(Path.Combine(Ui.Work, "ff2")).FullName
        ' Copies the ffmpeg tool files so that ff2 can serve as the tools folder.
        For Each f In Directory.GetFiles(Path.Combine(Ui.Repo, "stubs", "ffmpeg"))
            File.Copy(f, Path.Combine(ff2, Path.GetFileName(f)), True)
        Next
        Dim t2 As String = Directory.CreateDirectory(Path.Combine(Ui.Work, "t2")).FullName
        Dim chosen As String = ff2
        ' The handler reads chosen each time a dialog opens. Changing chosen between the clicks
        ' therefore answers the second folder dialog with t2.
        Ui.Dialogs = Sub(f) Ui.Choose_folder(f, chosen)
        Try
            Open_settings()
            Ui.Post(Sub() My.Forms.CL_Settings.Button2.PerformClick())
            Ui.WaitFor(Function() My.Forms.CL_Settings.Label3.Text = ff2)
            chosen = t2
            Ui.Post(Sub() My.Forms.CL_Settings.Button3.PerformClick())
            ' The target folder is shown with a trailing backslash, unlike the ffmpeg folder in
            ' Label3.
            Ui.WaitFor(Function() My.Forms.CL_Settings.Label4.Text = t2 & "\")
            Close_settings()
            ' The next start: the saved settings are read again and Form0 finds the tools in ff2.
            Ui.Run(Sub()
                       ' Reload reads the saved values again. Clearing target_folder makes the
                       ' assertion depend only on what Form0 sets.
                       My.Settings.Reload()
                       target_folder = ""
                       My.Forms.Form0.Show()
                   End Sub)
            ' Form2 becoming visible marks that Form0 has finished its start-up checks.
            Ui.WaitFor(Function() My.Forms.Form2.Visible)
            Assert.Equal({ff2, t2 & "\"}, Ui.Get(Function() {My.Settings.ffmpeg_path, target_folder}))
        Finally
            Ui.Dialogs = Nothing
            ' Restores the tools and work folders and saves them, so later tests start from the
            ' usual settings.
            Ui.Run(Sub()
                       My.Forms.Form0.Dispose()
                       My.Settings.ffmpeg_path = Path.Combine(Ui.Repo, "stubs", "ffmpeg")
                       My.Settings.t_folder = Ui.Work & "\"
                       target_folder = Ui.Work & "\"
                       destination_folder = target_folder
                       My.Settings.Save()
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub Version_check_offers_a_newer_version_and_not_an_equal_one()
        Dim server = Serve("1.0.1")
        Try
            Open_settings()
            ' A server version of 1.0.1 turns Button5 into Update, and Label8 shows the offered
            ' version.
            Assert.Equal({"Update", "1.0.1"}, Ui.Get(Function() {My.Forms.CL_Settings.Button5.Text, My.Forms.CL_Settings.Label8.Text}))
            Close_settings()
            ' Equal, also with the newline an editor leaves at the end of the file (Mono gives the
            ' program's version with four parts).
            For Each v In {"1.0.0", Ui.Get(Function() My.Forms.Form1.ProductVersion) & vbLf}
                File.WriteAllText(Path.Combine(Ui.Work, "server", "clever_version.txt"), v)
                Open_settings()
                Assert.Equal("Backup", Ui.Get(Function() My.Forms.CL_Settings.Button5.Text))
                Close_settings()
            Next
        Finally
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Backup_copies_the_exe_and_Bkup_use_discards_it()
        Dim server = Serve("1.0.0")
        ' The handler acts only on Bkup_use, answering with RadioButton2 and Button1.
        Ui.Dialogs = Sub(f)
                         If Not TypeOf f Is Bkup_use Then Exit Sub
                         Dim b = DirectCast(f, Bkup_use)
                         b.RadioButton2.Checked = True
                         b.Button1.PerformClick()
                     End Sub
        Try
            Open_settings()
            Ui.Post(Sub() My.Forms.CL_Settings.Button5.PerformClick())
            ' The first click writes the backup and turns the button into "Use it".
            Ui.WaitFor(Function() My.Forms.CL_Settings.Button5.Text = "Use it")
            ' Single fails unless exactly one .bck file exists, and the backup must match the exe
            ' byte for byte.
            Dim bck As String = Directory.GetFiles(App_dir, "*.bck").Single()
            Assert.Equal(File.ReadAllBytes(Path.Combine(App_dir, "clever FFmpeg GUI.exe")), File.ReadAllBytes(bck))
            ' The second click opens Bkup_use. The RadioButton2 choice removes the backup and sets
            ' the button back to Backup.
            Ui.Post(Sub() My.Forms.CL_Settings.Button5.PerformClick())
            Ui.WaitFor(Function() My.Forms.CL_Settings.Button5.Text = "Backup")
            Assert.False(File.Exists(bck))
            Close_settings()
        Finally
            Ui.Dialogs = Nothing
            server.Kill()
            ' Leftover .bck files are deleted even after a failure, so a later run of Single sees
            ' only its own backup.
            For Each f In Directory.GetFiles(App_dir, "*.bck") : File.Delete(f) : Next
        End Try
    End Sub

    ''' <summary>
    ''' Update_me ends the program (App_stop), so the update runs in a child test process whose
    ''' program folder (and current folder) is the tests' output folder.
    ''' </summary>
    <Fact>
    Public Sub Update_me_downloads_the_zip_and_writes_Updater_bat()
        Ui.Start()
        ' The zip content is arbitrary. The test only compares the downloaded bytes with these.
        Dim zip As Byte() = Text.Encoding.ASCII.GetBytes("PK update 1.0.1")
        Dim server = Serve("1.0.1", zip)
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        ' The child runs only Update_in_child through the xunit console under mono, with -noshadow
        ' so the program folder is the tests' output folder.
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(bin, "xunit.console.exe") & """ """ & Path.Combine(bin, "App.Tests.dll") & """ -noshadow -method SettingsTests.Update_in_child") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        ' FFGUI_UPDATE_SERVER carries the server URL to the child and also stops ChildFact from
        ' skipping the test there.
        psi.EnvironmentVariables("FFGUI_UPDATE_SERVER") = Ui.Get(Function() My.Settings.update_server)
        ' A separate XDG_DATA_HOME keeps the child's saved settings apart from this process's
        ' settings.
        psi.EnvironmentVariables("XDG_DATA_HOME") = Directory.CreateDirectory(Path.Combine(Ui.Work, "child_settings")).FullName
        Dim dl As String = Path.Combine(bin, "clever_ffmpeg_gui_101.zip")
        Try
            Dim child = Process.Start(psi)
            ' Standard error is read asynchronously while standard output is read to its end, so
            ' neither pipe can fill up and stall the child.
            Dim err = child.StandardError.ReadToEndAsync()
            Dim log As String = child.StandardOutput.ReadToEnd()
            ' The child gets up to 120 s. On a timeout, its output is shown with the failed
            ' assertion.
            Assert.True(child.WaitForExit(120000), log)
            ' The summary line proves the child test ran and passed rather than being skipped.
            Assert.Contains("Total: 1, Errors: 0, Failed: 0, Skipped: 0", log)
            Assert.Equal(zip, File.ReadAllBytes(dl))
            ' The download lands in the output folder, and Updater.bat extracts the exe from it
            ' with tar.
            Assert.Contains("tar -xf """ & dl & """ ""clever FFmpeg GUI.exe""", File.ReadAllText(Path.Combine(bin, "Updater.bat")))
        Finally
            server.Kill()
            File.Delete(dl)
            File.Delete(Path.Combine(bin, "Updater.bat"))
        End Try
    End Sub

    <ChildFact>
    Public Sub Update_in_child()
        Ui.Start()
        ' The child takes the server URL from the environment, since its settings folder starts
        ' empty.
        Ui.Run(Sub() My.Settings.update_server = Environment.GetEnvironmentVariable("FFGUI_UPDATE_SERVER"))
        Open_settings()
        ' With 1.0.1 on the server, Button5 offers the update and opens Update_me.
        Ui.Post(Sub() My.Forms.CL_Settings.Button5.PerformClick())
        Ui.WaitFor(Function() Application.OpenForms.OfType(Of Update_me).Any())
        Ui.Post(Sub() My.Forms.Update_me.Button1.PerformClick())
        ' App_stop closes every screen once Updater.bat is written.
        Dim until As Date = Now.AddSeconds(60)
        ' Polls every 100 ms for up to 60 s until no form is left open.
        Do While Application.OpenForms.Count > 0 AndAlso Now < until
            Threading.Thread.Sleep(100)
        Loop
        Assert.Equal(0, Application.OpenForms.Count)
    End Sub

    <Fact>
    Public Sub Page_2_options_are_saved_and_show_cmd_shows_a_later_command_line()
        Dim clip = Ui.Make_clip("p2.mkv", "-f lavfi -i testsrc=size=320x240:rate=25:duration=2 -c:v mpeg4")
        Dim t3 As String = Directory.CreateDirectory(Path.Combine(Ui.Work, "t3")).FullName
        ' Every dialog is offered t3 as a folder choice. CL_Settings2 is also answered by ticking
        ' CheckBox1, choosing RadioButton2 and clicking Button1.
        Ui.Dialogs = Sub(f)
                         Ui.Choose_folder(f, t3)
                         If Not TypeOf f Is CL_Settings2 Then Exit Sub
                         Dim p = DirectCast(f, CL_Settings2)
                         p.CheckBox1.Checked = True
                         p.RadioButton2.Checked = True
                         p.Button1.PerformClick()
                     End Sub
        Try
            Open_settings()
            Ui.Post(Sub() My.Forms.CL_Settings.Button6.PerformClick())
            ' show_cmd becomes 1 once page 2 has been confirmed.
            Ui.WaitFor(Function() show_cmd = 1)
            Close_settings()
            ' The next start reads them again.
            Ui.Run(Sub()
                       My.Settings.Reload()
                       ' Both globals are set to 0 first, so the values of 1 checked next can only
                       ' come from the reloaded settings.
                       show_cmd = 0
                       change_destination = 0
                       My.Forms.Form0.Show()
                   End Sub)
            Ui.WaitFor(Function() My.Forms.Form2.Visible)
            Assert.Equal({1, 1}, Ui.Get(Function() {show_cmd, change_destination}))
            Ui.Select_source(clip)
            ' A new target folder leaves the outputs beside the source: the extracted video is written there.
            Open_settings()
            Ui.Post(Sub() My.Forms.CL_Settings.Button3.PerformClick())
            ' Choosing t3 as the target folder while change_destination is 1 must not move the
            ' outputs away from the source.
            Ui.WaitFor(Function() My.Forms.CL_Settings.Label4.Text = t3 & "\")
            Close_settings()
            Ui.Run(Sub()
                       Streams_wf_obj.Clear()
                       My.Forms.Form1.Button40.PerformClick()
                   End Sub)
            Ui.Post(Sub() My.Forms.Form40.Button4.PerformClick())
            Ui.WaitFor(Function() My.Forms.Form1.Visible AndAlso Streams_wf_obj.Count > 0)
            ' The part of the first waiting entry before the first "?" is the extracted file's
            ' path. It must lie in the clip's folder, not in t3.
            Assert.Equal(Path.GetDirectoryName(clip), Path.GetDirectoryName(Streams_wf_obj(0).Split("?"c)(0)))
            ' A later job, the keyframe search of the cut, shows its command line first.
            Dim n As Integer = Ui.Messages.Count
            Ui.Run(Sub()
                       My.Forms.Form1.Button8.PerformClick()
                       ' Form8 searches for keyframes between 0.5 s and 1.0 s of the 2 s clip.
                       My.Forms.Form8.MaskedTextBox1.Text = "00:00:00.500"
                       My.Forms.Form8.MaskedTextBox2.Text = "00:00:01.000"
                   End Sub)
            Ui.Post(Sub() My.Forms.Form8.Button3.PerformClick())
            Ui.WaitFor(Function() Ui.Messages.Count > n)
            Assert.StartsWith("ffprobe Command Line: ffprobe.exe -loglevel error", Ui.Messages(n))
        Finally
            Ui.Dialogs = Nothing
            Ui.Run(Sub()
                       ' Closes every screen and saves show_cmd and change_destination as 0, with
                       ' the work folder as target, so later tests see neither option.
                       Dispose_open_forms("")
                       My.Forms.Form0.Dispose()
                       show_cmd = 0
                       change_destination = 0
                       target_folder = Ui.Work & "\"
                       destination_folder = target_folder
                       My.Settings.t_folder = target_folder
                       My.Settings.show_cmd = 0
                       My.Settings.change_destination = 0
                       My.Settings.Save()
                   End Sub)
        End Try
    End Sub
End Class

''' <summary>A test that runs only in the child process started by Update_me_downloads_the_zip_and_writes_Updater_bat.</summary>
Public Class ChildFactAttribute
    Inherits FactAttribute
    Public Sub New()
        ' Outside the child the variable is unset, so Skip is filled in and a normal run reports
        ' the test as skipped. In the child it is set, and the test runs.
        If Environment.GetEnvironmentVariable("FFGUI_UPDATE_SERVER") Is Nothing Then Skip = "runs in the child process of the update test"
    End Sub
End Class
