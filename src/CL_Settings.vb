' Runs the settings window: it shows the FFmpeg and target folders, lets the user pick new ones,
' and manages self-updates and a single backup copy of the app's executable. On load,
' Start_controls hides Button5 and awaits Version_check against the update server. If no newer
' release was found, Backup_check then decides whether the button offers Backup or Use it.
' Button5_Click acts on the caption those methods set, so the button's text is the window's mode.
' Restore can replace the running exe through a generated batch script and then stops the app.
Imports System.Net.Http
Imports System.IO

Namespace clever_FFmpeg_GUI
Public Class CL_Settings
    Public last_release As String
    ''' <summary>
    ''' Set to 1 by Version_check when the server lists a newer release; while it is 1,
    ''' Start_controls leaves Button5 in Update mode instead of calling Backup_check.
    ''' </summary>
    Dim updt As Integer = 0
    ''' <summary>
    ''' Full path of the first .bck file Backup_check found; Restore deletes or renames this file.
    ''' </summary>
    Dim bckup As String
    Dim appPath As String = My.Application.Info.DirectoryPath
    Public no_update As Integer = 0
    Public bckup_use As Integer = 1
    Private Sub CL_Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        Start_controls()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        End_controls()
        Me.Dispose()
    End Sub
    Private Sub End_controls()
        ' caller is state shared outside this form; closing through Button1 leaves it at 2.
        caller = 2
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Search_Folder(0)
        Label3.Text = My.Settings.ffmpeg_path
        ' The three tool paths are rebuilt from My.Settings.ffmpeg_path after Search_Folder(0)
        ' returns, so the processes follow the folder shown in Label3.
        Ffm_proc.StartInfo.FileName = My.Settings.ffmpeg_path & "\" & "FFmpeg.exe"
        Ffp_proc.StartInfo.FileName = My.Settings.ffmpeg_path & "\" & "FFprobe.exe"
        Fpl_proc.StartInfo.FileName = My.Settings.ffmpeg_path & "\" & "FFplay.exe"
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Search_Folder(1)
        Label4.Text = My.Settings.t_folder
        target_folder = My.Settings.t_folder
        ' The destination follows the new target only when it isn't set to the source folder, so
        ' output written beside the source files stays there.
        If destination_folder <> source_folder Then
            destination_folder = target_folder
        End If
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If os_bits = 32 Then
            Process.Start("https://builds32.example/ffmpeg-x86")
        Else
            Process.Start("https://www.videohelp.com/software/FFmpeg")
        End If
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' The caption, set by Backup_check or Version_check, selects the action.
        Select Case Button5.Text
            Case "Backup"
                Backup()
            Case "Use it"
                Restore()
            Case "Update"
                Update_me.ShowDialog(Me)
                Do While Update_me.Visible = True
                Loop
                Me.Enabled = True
                ' no_update is public and read after the dialog closes; when it is 1 the pending
                ' update is dropped and the form falls back to its backup state.
                If no_update = 1 Then
                    updt = 0
                    Label7.Hide()
                    Label8.Hide()
                    Backup_check()
                End If
        End Select
    End Sub
    Private Sub Backup()
        Dim srcFile As String = Path.Combine(appPath, "clever FFmpeg GUI.exe")
        Dim bkpFile As String = Path.Combine(appPath, "clever_" & Me.ProductVersion & ".bck")
        File.Copy(srcFile, bkpFile)
        Backup_check()
    End Sub
    Private Sub Restore()
        Bkup_use.ShowDialog(Me)
        Do While Bkup_use.Visible = True
        Loop
        Me.Enabled = True
        ' bckup_use is public and read after the Bkup_use dialog closes: 0 discards the backup,
        ' and any other value restores it.
        If bckup_use = 0 Then
            If File.Exists(bckup) Then
                File.Delete(bckup)
                Backup_check()
            End If
        Else
            Dim bckp_file As String = """" & bckup & """"
            Dim exec_file As String = """" & "clever FFmpeg GUI.exe" & """"
            Dim target_file As String = """" & Path.Combine(appPath, "clever FFmpeg GUI.exe") & """"

            Dim upstream As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter("Updater.bat", False)
            upstream.BaseStream.SetLength(0)
            upstream.WriteLine("@ clever FFmpeg Updater")
            upstream.WriteLine("")
            upstream.WriteLine("taskkill /im " & exec_file)
            ' The app may still be exiting: del is repeated until its exe is gone.
            upstream.WriteLine(":del")
            upstream.WriteLine("del " & target_file)
            upstream.WriteLine("if exist " & target_file & " goto del")
            ' ren takes a bare name as its second argument, which is why exec_file holds no
            ' folder.
            upstream.WriteLine("ren " & bckp_file & " " & exec_file)
            upstream.WriteLine("start """" /b " & target_file)
            upstream.WriteLine("exit")
            upstream.Close()
            ' Started hidden, as Up_date starts it; Mono runs no .bat, so there it is only written.
            If Environment.OSVersion.Platform <> PlatformID.Unix Then Process.Start(New ProcessStartInfo("Updater.bat") With {.WindowStyle = ProcessWindowStyle.Hidden})
            App_stop()
        End If
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        CL_Settings2.ShowDialog(Me)
        Do While CL_Settings2.Visible = True
        Loop
        Me.Enabled = True                    'Mono leaves the owner of a dialog that disposes itself disabled.
    End Sub
    Private Sub Backup_check()
        Label7.ForeColor = Color.White
        Dim bkup() As String = Directory.GetFiles(appPath, "*.bck")
        If bkup.Length <> 0 Then
            bckup = bkup(0)
            Dim rls As String = Path.GetFileNameWithoutExtension(bkup(0)).Split("_"c)(1)
            Button5.Text = "Use it"
            ToolTip1.SetToolTip(Button5, "Restore this app from backup.")
            Label7.Text = "Backup available:"
            Label8.Text = "v" & rls
            Label7.Show()
            Label8.Show()
        Else
            Button5.Text = "Backup"
            Label7.Hide()
            Label8.Hide()
        End If
    End Sub
    Private Async Sub Start_controls()
        ' Button5 stays hidden while the version check runs, so it can't be clicked before its
        ' caption is decided.
        Button5.Hide()
        Label3.Text = My.Settings.ffmpeg_path
        Label4.Text = target_folder
        Label5.Text = FFmpeg_version
        Await Version_check()
        Button5.Show()
        If updt = 0 Then
            Backup_check()
        End If
    End Sub
    Private Async Function Version_check() As Task
        ' Any failure, such as no network or a bad status code, ends in the empty catch: updt
        ' stays 0, so Start_controls goes on to Backup_check.
        Try
            Dim local_release As String = Me.ProductVersion
            Using client As New HttpClient(), rsp_lst As HttpResponseMessage = Await client.GetAsync(My.Settings.update_server & "clever_version.txt")
                rsp_lst.EnsureSuccessStatusCode()
                Me.last_release = (Await rsp_lst.Content.ReadAsStringAsync).Trim
            End Using
            ' Compared as versions, part by part, so 1.0.10 is newer than 1.0.9; a text that is no
            ' version (a beta) is compared as text.
            Dim rv As Version = Nothing
            ' VB's And evaluates both sides. An empty release fails TryParse and is compared as
            ' text, which is false against any nonempty local version.
            If Me.last_release <> "" And If(Version.TryParse(Me.last_release, rv), rv > New Version(local_release), Me.last_release > local_release) Then
                Label7.ForeColor = Color.Yellow
                Label7.Show()
                Label8.Text = Me.last_release
                Label8.Show()
                Button5.Text = "Update"
                ToolTip1.SetToolTip(Button5, "Update this app.")
                Button5.Show()
                updt = 1
            End If
        Catch ex As Exception
        End Try
    End Function
End Class
End Namespace
