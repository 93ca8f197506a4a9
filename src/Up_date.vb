Imports System.IO

Namespace clever_FFmpeg_GUI
Public Class Up_date
    ''' <summary>
    ''' Holds the zip name built by DL_file. Aut_update writes it into the update script, so DL_file
    ''' must have run first or that script gets an empty name.
    ''' </summary>
    Dim DL_fn As String
    Dim my_OS As String
    ''' <summary>
    ''' Set to 1 by Start_controls when the OS name qualifies for the scripted update. While it
    ''' stays 0, Button2_Click takes the manual Explorer route.
    ''' </summary>
    Dim OS_aut As Integer = 0

    Dim appPath As String = My.Application.Info.DirectoryPath

    Private Sub Up_date_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False

        Start_controls()
    End Sub

    ''' <summary>
    ''' Once Old_os has renamed the button to Quit, this button calls App_stop instead of just
    ''' closing the form. Either way, End_controls first records the check date.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        End_controls()

        If Button1.Text = "Not now" Then
            Me.Dispose()
        Else
            App_stop()
        End If
    End Sub

    Private Sub Start_controls()
        Label2.Text = "v" + CL_Settings.last_release         'Version of the latest version available

        my_OS = My.Computer.Info.OSFullName                    'Which OS is the user on
        ' Select Case True runs the first case whose test is true. The test is a plain substring
        ' check on the full OS name, so "Microsoft Windows 10 Pro" contains "10" and gets the
        ' automatic update.
        Select Case True
            Case my_OS.Contains("10"), my_OS.Contains("11"), my_OS.Contains("12")
                Label3.Text = "Click the Update now button and" + vbLf +
                              "an automatic update will be done."
                OS_aut = 1
            Case Else
                Label3.Text = "If you click Update now, app folder " + vbLf +
                              "is opened in a new Explorer Window." + vbLf +
                              "Click Quit, the app is closed." + vbLf +
                              "Open the zip file in the new Window," + vbLf +
                              "extract clever FFmpeg-GUI.exe and" + vbLf +
                              "replace the existing one."

        End Select
    End Sub

    Private Sub End_controls()
        ' Saving right away keeps the date even if the app is stopped straight after, as on the
        ' update and Quit paths.
        My.Settings.luc = Today                     'Last date when there was a check for new version online
        My.Settings.Save()
    End Sub

    Private Sub Aut_update()                                               'Automatically replace the app when a newer version is available.
        ' The exe name contains spaces, so it is quoted once here and reused for taskkill, the tar
        ' entry name and the restart.
        Dim app_proc_name As String = Chr(34) + "clever FFmpeg GUI.exe" + Chr(34)

        Dim app_del_filename = Path.Combine(appPath, "clever FFmpeg GUI.exe")
        Dim zip_del_filename = Path.Combine(appPath, DL_fn)

        ' Passing False overwrites the file, and SetLength(0) also truncates any earlier script
        ' before the new lines are written.
        Dim Updatefile = My.Computer.FileSystem.OpenTextFileWriter("Updater.bat", False)
        Updatefile.BaseStream.SetLength(0)
        Updatefile.WriteLine("@ clever FFmpeg Updater")
        Updatefile.WriteLine("")
        Updatefile.WriteLine("taskkill /im " + app_proc_name)
        ' The app may still be exiting: del is repeated until its exe is gone.
        Updatefile.WriteLine(":del")
        Updatefile.WriteLine("del " + Chr(34) + app_del_filename + Chr(34) + " /f /q")
        Updatefile.WriteLine("if exist " + Chr(34) + app_del_filename + Chr(34) + " goto del")
        ' tar extracts only the exe entry from the zip. The /wait makes the zip deletion on the
        ' next line wait until extraction ends.
        Updatefile.WriteLine("start /wait tar -xf " + Chr(34) + DL_fn + Chr(34) + " " + app_proc_name)
        Updatefile.WriteLine("del " + Chr(34) + zip_del_filename + Chr(34) + " /f /q")
        ' The empty quoted pair fills start's window-title argument, so the quoted exe name is
        ' taken as the program to run.
        Updatefile.WriteLine("start " + Chr(34) + Chr(34) + " /b " + app_proc_name)
        Updatefile.WriteLine("exit")
        Updatefile.Close()

        ' The script runs hidden, and its taskkill ends this app, so nothing here waits for it.
        Dim updateProcess As ProcessStartInfo = New ProcessStartInfo("Updater.bat")
        updateProcess.WindowStyle = ProcessWindowStyle.Hidden
        Process.Start(updateProcess)
    End Sub

    Private Sub Old_os()                                        'If the OS doesn't support tar.exe (for example Windows 7)
        ' Explorer opens the folder where DL_file saved the zip, for a manual extract. TopMost
        ' keeps this form and its instructions above that window.
        Shell("explorer " + Chr(34) + appPath + Chr(34), AppWinStyle.NormalFocus)
        Button1.Text = "Quit"
        Me.TopMost = True
    End Sub

    Private Async Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click       'Update file name in DL_fn (Also checks if have to download the beta version)
        End_controls()

        ' Any failure in DL_file lands here and disposes the form, so neither update path runs.
        Try
            Await DL_file()
        Catch ex As Exception
            msbx_info = "The server is not reachable." + vbLf + "The update can't be done." + vbLf + "Retry later.~Server not reachable!~1"
            Show_msbx(msbx_cf)
            Me.Dispose()
            Exit Sub
        End Try

        Select Case True
            Case OS_aut = 1
                Aut_update()
            Case Else
                Old_os()
        End Select
    End Sub

    Private Async Function DL_file() As Task                    'Both DL_fn and the actual filename
        ' The first three dot-separated parts are joined, so "1.2.3" gives
        ' "clever_ffmpeg_gui_123.zip". A version with fewer parts throws, and Button2_Click
        ' reports that as an unreachable server.
        DL_fn = "clever_ffmpeg_gui_" + CL_Settings.last_release.Split(".")(0) +
                                       CL_Settings.last_release.Split(".")(1) +
                                       CL_Settings.last_release.Split(".")(2) + ".zip"

        If CL_Settings.last_release.Contains("Beta") Then DL_fn = "clever_ffmpeg_gui_newest_beta.zip"

        ' Keeps only letters, digits, underscore, dot and hyphen, dropping spaces, slashes and
        ' other characters from the name.
        DL_fn = New String(DL_fn.Where(Function(c) Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "."c OrElse c = "-"c).ToArray())

        ' The URL and the target path are joined with "?" and split back apart. The URL is
        ' update_server followed by DL_fn, and the file is saved in appPath under that same name.
        Dim URL_n_fn = My.Settings.update_server + DL_fn + "?" + Path.Combine(appPath, DL_fn)
        Dim url = URL_n_fn.Split("?")(0)                                        'URL
        Dim fn = URL_n_fn.Split("?")(1)                                         'Filename

        Using web As New System.Net.WebClient

            ' Using disposes the client whether the download finishes or throws.
            Await web.DownloadFileTaskAsync(url, fn)
        End Using
    End Function
End Class
End Namespace
