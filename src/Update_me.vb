Imports System.Net.Http
Imports System.IO
Namespace clever_FFmpeg_GUI
Public Class Update_me
    Private my_OS, last_rel As String
    ''' <summary>
    ''' Only How_to sets this to 1, and Button1_Click reads it to choose between Aut_update and
    ''' Old_os.
    ''' </summary>
    Private OS_aut As Integer = 0
    ''' <summary>
    ''' DL_file sets this, and Aut_update reads it again to find the downloaded zip in the app
    ''' folder.
    ''' </summary>
    Private DL_fn As String
    Private Sub Update_me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        Start_controls()
    End Sub
    Private Sub Start_controls()
        my_OS = My.Computer.Info.OSFullName
        last_rel = CL_Settings.last_release
        ' With no release text, RadioButton1 is not checked here, so How_to does not run and
        ' OS_aut stays 0 until the user checks it.
        If Not String.IsNullOrEmpty(last_rel) Then
            RadioButton1.Text = "Update to v" & last_rel
            RadioButton1.Checked = True
        End If
    End Sub
    Private Sub End_controls()
        If RadioButton2.Checked = True Then
            CL_Settings.no_update = 1
        End If
    End Sub
    Private Sub Aut_update()
        Dim ap_name As String = """" & "clever FFmpeg GUI.exe" & """"
        ' The name and path are wrapped in quotes because the exe name contains spaces.
        Dim ap_path As String = """" & Path.Combine(appPath, "clever FFmpeg GUI.exe") & """"
        Dim zip_path As String = Path.Combine(appPath, DL_fn)
        Dim WTxt As StreamWriter
        ' "Updater.bat" is a relative name, so it is written to the process's working directory,
        ' while the script itself uses full paths under appPath.
        WTxt = My.Computer.FileSystem.OpenTextFileWriter("Updater.bat", False)
        WTxt.BaseStream.SetLength(0)
        WTxt.WriteLine("@ clever FFmpeg Updater")
        WTxt.WriteLine("")
        WTxt.WriteLine("taskkill /im " & ap_name)
        ' The app may still be exiting: del is repeated until its exe is gone.
        WTxt.WriteLine(":del")
        WTxt.WriteLine("del " & ap_path)
        WTxt.WriteLine("if exist " & ap_path & " goto del")
        ' tar pulls only the exe entry out of the zip, and start /wait holds the script until tar
        ' is done.
        WTxt.WriteLine("start /wait tar -xf " & """" & zip_path & """" & " " & ap_name)
        ' The wildcard deletes every zip in the app folder, not only the one just downloaded.
        WTxt.WriteLine("del " & """" & Path.Combine(appPath, "*.zip") & """")
        ' The empty "" is the window title, so the quoted exe path is not taken as the title.
        WTxt.WriteLine("start """" /b " & ap_path)
        WTxt.WriteLine("exit")
        WTxt.Close()
        ' Started hidden, as Up_date starts it; Mono runs no .bat, so there it is only written.
        If Environment.OSVersion.Platform <> PlatformID.Unix Then Process.Start(New ProcessStartInfo("Updater.bat") With {.WindowStyle = ProcessWindowStyle.Hidden})
        App_stop()
    End Sub
    Private Sub How_to()
        Select Case True
            ' Mono names the OS "Unix"; tar is there as well, so the automatic update is done.
            Case my_OS.Contains("10"), my_OS.Contains("11"), my_OS.Contains("12"), my_OS = "Unix"
                Label3.Text = "An automatic update will be done."
                OS_aut = 1
            Case Else
                Label3.Text = "If you click OK, app folder" & vbLf &
                  " is opened in a new Explorer Window." & vbLf &
                  "The app is closed." & vbLf &
                  "Open the zip file in the new Window," & vbLf &
                 "extract clever FFmpeg-GUI.exe and" & vbLf &
                 "replace the existing one."


        End Select
    End Sub
    Private Sub Old_os()
        ' Chr(34) quotes the folder so that a path with spaces reaches explorer whole.
        Call Shell("explorer " & Chr(34) & appPath & Chr(34), AppWinStyle.NormalFocus)
        App_stop()
    End Sub
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        How_to()
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        Label3.Text = "No update will be done."
    End Sub

    Private Async Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        End_controls()
        If Me.RadioButton2.Checked = True Then
            Me.Dispose()
            Exit Sub
        End If
        Await DL_file()
        ' If the download failed, DL_file has already disposed this form, so the update step must
        ' not run.
        If Me.IsDisposed Then
            Exit Sub
        End If
        If OS_aut = 1 Then
            Aut_update()
        Else
            Old_os()
        End If
    End Sub

    Private appPath As String = My.Application.Info.DirectoryPath
    Private Async Function DL_file() As Task
        ' A five-character release such as "2.1.3" becomes clever_ffmpeg_gui_213.zip; any other
        ' length falls back to the beta zip.
        If last_rel.Trim.Length = 5 Then
            Dim LR_str As String = last_rel
            DL_fn = "clever_ffmpeg_gui_" & LR_str.Split(".")(0) & LR_str.Split(".")(1) & LR_str.Split(".")(2) & ".zip"
        Else
            DL_fn = "clever_ffmpeg_gui_newest_beta.zip"
        End If
        Try
            Dim url_str As String = My.Settings.update_server & DL_fn & "?" & Path.Combine(appPath, DL_fn)
            ' The joined string is split at "?": part 0 is the server URL plus file name, and part
            ' 1 is the local save path.
            Dim urlP As String = url_str.Split("?"c)(0)
            Dim savePath As String = url_str.Split("?"c)(1)
            ' ResponseHeadersRead returns once the headers arrive, so the body is streamed to disk
            ' rather than buffered in memory first.
            Using client As HttpClient = New HttpClient(), httpresult As HttpResponseMessage = Await client.GetAsync(urlP, HttpCompletionOption.ResponseHeadersRead)
                ' A non-success status throws here, so it reaches the same catch as a network
                ' failure.
                httpresult.EnsureSuccessStatusCode()
                Using contentStream = Await httpresult.Content.ReadAsStreamAsync(),
                                       fileStream = New FileStream(savePath, FileMode.Create, FileAccess.Write, FileShare.None)
                    Await contentStream.CopyToAsync(fileStream)
                End Using
            End Using
        Catch ex As Exception
            msbx_info = "The server is not reachable." & vbLf &
                            "The update can't be done." & vbLf &
                            "Retry later." & "~Server not reachable!~1"
            Show_msbx(msbx_cf)
            ' Ends the settings dialog's own loop first: on Mono a dispose from this nested dialog does not.
            CL_Settings.DialogResult = DialogResult.Cancel
            CL_Settings.Dispose()
            ' After this dispose, IsDisposed is true when control returns to Button1_Click.
            Me.Dispose()
        End Try

    End Function
End Class
End Namespace
