Namespace clever_FFmpeg_GUI
Public Class Form0
    ''' <summary>
    ''' "F" means the FFmpeg folder is missing, "T" the target folder, and "" nothing; Button9_Click
    ''' uses it to choose which folder dialog opens.
    ''' </summary>
    Dim missing_folder As String = ""
    Dim ffmpeg_missing_check As Integer = 0
    Dim target_folder_missing_check As Integer = 0
    Dim ff_path As String = ""  'path of ffmpeg from the settings
    Private Sub Form0_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Title_text = String.Format("{0, -160}{1}", "clever FFmpeg-GUI v" & Me.ProductVersion, "© by CaldaLia")
        Text = Title_text
        Location = New Point(My.Settings.spos_x, My.Settings.spos_y)
        Button9.Hide()

        target_folder = My.Settings.t_folder
        source_folder = target_folder
        ff_path = My.Settings.ffmpeg_path
        show_cmd = My.Settings.show_cmd                       'Settings page 2 (CL_Settings2)
        change_destination = My.Settings.change_destination

        Label1.Hide()
        Label2.Hide()
        LinkLabel1.Hide()
        PictureBox2.Hide()

        ' Only checks that the folder exists. Ffmpeg_test checks the three files inside it.
        If IO.Directory.Exists(ff_path) Then 'Is ffmpeg in the correct path present? If Yes Then send to - Ffmpeg_test

            Ffmpeg_test()  'Test if Ffmpeg is present in this folder

        Else

            missing_folder = "F"    'F for FFmpeg
            FFmpeg_missing()        'Go to routine, telling the user that ffmpeg is missing

        End If
    End Sub

    Private Sub Form0_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Pos_sichern()   'Save position to settings    
        App_stop()
    End Sub

    ''' <summary>
    ''' Called before every exit and before opening Form2, so the next start restores this position.
    ''' Once minimized (Go_further) the form stands off-screen, so the position saved before is kept.
    ''' </summary>
    Private Sub Pos_sichern()
        If WindowState = FormWindowState.Normal Then
            My.Settings.spos_x = Left
            My.Settings.spos_y = Top
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' True when all three executables are found; the routines it calls then go on.
    ''' </summary>
    Private Function Ffmpeg_test() As Boolean 'Test if ffmpeg is present, if so: send to Target_check
        Dim counter As Integer = 0

        ' Reads the path from My.Settings rather than ff_path, so it also sees a path that
        ' FFmpeg_locate has just saved.
        Dim ffmpeg_exe As String = My.Settings.ffmpeg_path & "\ffmpeg.exe" 'String with path of ffmpeg.exe
        Dim ffprobe_exe As String = My.Settings.ffmpeg_path & "\ffprobe.exe" 'String with path of ffprobe.exe
        Dim ffplay_exe As String = My.Settings.ffmpeg_path & "\ffplay.exe" 'String with path of ffplay.exe

        If IO.File.Exists(ffmpeg_exe) = True Then counter = counter + 1  'Yes, ffmpeg.exe is present
        If IO.File.Exists(ffprobe_exe) = True Then counter = counter + 1  'Yes, ffprobe.exe is present
        If IO.File.Exists(ffplay_exe) = True Then counter = counter + 1  'Yes, ffplay.exe is present

        ' Counter runs from 0 to 3. All three executables must be present. One or two found closes
        ' the program; none found asks the user to locate them.
        If counter < 3 Then   'Not All three files present
            If counter > 0 Then 'Partially missing
                FFmpeg_partial_missing()  'Go to that part
            End If
            If counter = 0 Then 'None of the three present
                missing_folder = "F"                                'F for FFmpeg
                FFmpeg_missing()  'Go to routine, telling the user that ffmpeg is missing
                Return False
            End If
        Else 'All three present
            Target_check()  'Go to that part
        End If
        Return counter = 3
    End Function

    Private Sub FFmpeg_missing()  'Tell the user, that ffmpeg is missing
        Dim infostring As String

        ' The flag is set only at the end of this routine, so the extra message box appears from
        ' the second call onward.
        If ffmpeg_missing_check > 0 Then
            MessageBox.Show("Static builds of FFmpeg, FFprobe and FFplay are needed." & Chr(13) & Chr(10) &
            "Please provide there location.", "Files missing")
        End If

        If missing_folder = "F" Then 'Missing folder is ffmpeg

            infostring = "Static builds of FFmpeg, FFprobe and FFplay are needed." & Chr(13) & Chr(10) &
            "They have to be into the same folder." & Chr(13) & Chr(10) & Chr(13) & Chr(10) &
            "Download the portable package here:"

            Label1.Text = infostring
            LinkLabel1.Text = "https://www.videohelp.com/software/ffmpeg"

            ' Stores the address as link data, because LinkLabel1_LinkClicked opens
            ' e.Link.LinkData rather than the label text. The label's own link over the whole
            ' text (or the one added by an earlier call) goes first: links may not overlap.
            LinkLabel1.Links.Clear()
            LinkLabel1.Links.Add(0, LinkLabel1.Text.Length, "https://www.videohelp.com/software/ffmpeg")

            infostring = "Extract to any location you like." & Chr(13) & Chr(10) & Chr(13) & Chr(10) &
            "Then click on the Search Folder Button and" & Chr(13) & Chr(10) &
            "point to the bin folder (see picture below)."

            Label2.Text = infostring
            Label1.Show()
            Label2.Show()
            LinkLabel1.Show()
            PictureBox2.Show()
            Button9.Show()
        Else
            Ffmpeg_test()
            Target_missing()
        End If
        ffmpeg_missing_check = 1
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(e.Link.LinkData.ToString())
    End Sub

    Private Sub Target_check()  'Test if the target folder is known, if so: go further
        ' An empty setting means no target folder has been chosen yet.
        If target_folder = "" Then   'The target folder is not known

            missing_folder = "T" 'T for Target folder
            Target_missing()     'Go to routine to find the folder

        Else
            Go_further()
        End If
    End Sub

    Private Sub Target_missing()  'Tell the user, that the target folder is missing
        Dim infostring As String

        If missing_folder = "T" Then 'Missing folder is target folder

            infostring = "The program needs a destination folder," & Chr(13) & Chr(10) &
            "where the processed streams are stored." & Chr(13) & Chr(10) & Chr(13) & Chr(10) &
            "Please search for this folder " & Chr(13) & Chr(10) &
            "clicking on the Search Folder Button."

            Label1.Text = infostring

            Label1.Show()
            Button9.Show()

        Else
            Go_further()
        End If
    End Sub

    Private Sub FFmpeg_partial_missing()  'Tell the user, that ffmpeg is partially missing
        Dim infostring As String

        infostring = "One of the static builds " & Chr(13) & Chr(10) &
            "of FFmpeg, FFprobe and FFplay is missing." & Chr(13) & Chr(10) & Chr(13) & Chr(10) &
            "If this condition the program cannot work correctly. " & Chr(13) & Chr(10) &
            "Please correct this." & Chr(13) & Chr(10) &
            "The program will be closed now."

        MessageBox.Show(infostring, "File(s) not found.")

        Pos_sichern()   'Save position to settings    
        Application.Exit()
    End Sub

    Private Sub Go_further()  'Goto source selection

        Pos_sichern()   'Save position to settings

        Form2.Show()    'Show Form2

        ' The form is minimized and hidden from the taskbar instead of closed, because closing it
        ' runs FormClosing, which exits the application.
        WindowState = FormWindowState.Minimized
        ' Taken off the taskbar once Load has ended: a new window handle made inside Load hangs
        ' Mono's X11 driver.
        BeginInvoke(Sub() ShowInTaskbar = False)
    End Sub

    Private Sub FFmpeg_locate() 'Yes, it is missing, go down that tree
        Dim initial_path As String = "C:\" 'String with standard path of ffmpeg.exe

        'Looks for the FFmpeg path
        Dim FSBrowser As New FolderBrowserDialog With {
            .Description = "Select the folder that contains ffmpeg.exe",
            .RootFolder = Environment.SpecialFolder.MyComputer,   'From where the  Search starts
            .SelectedPath = initial_path
        }
        If FSBrowser.ShowDialog() = DialogResult.OK Then    'Ffmpeg.exe is now found at the location indicated

            ' Must be saved before Ffmpeg_test, which builds its file paths from My.Settings.
            My.Settings.ffmpeg_path = FSBrowser.SelectedPath  'Save location in settings
            My.Settings.Save() 'save settings var
            F_Info()   'Collect file info
            FP_Info()  'Collect file info

            ' Not found there: Ffmpeg_test has shown the prompt again.
            If Not Ffmpeg_test() Then Exit Sub
            Label1.Text = ""
            Label2.Text = ""
            LinkLabel1.Hide()
            PictureBox2.Hide()
            Button9.Hide()

            MessageBox.Show("Ffmpeg successfully located!", "FFmpeg found.")
            Target_missing()
        Else

            Dim infostring As String
            infostring = "The program needs the static builds " & Chr(13) & Chr(10) &
            "of FFmpeg, FFprobe and FFplay." & Chr(13) & Chr(10) & Chr(13) & Chr(10) &
            "If this files are missing, the program cannot work correctly. " & Chr(13) & Chr(10) &
            "Therefore it will be closed now."
            MessageBox.Show(infostring, "Files not found.")

            Pos_sichern()   'Save position to settings  
            Application.Exit()
        End If
    End Sub

    Private Sub Target_folder_locate() 'Yes, it is missing, go down that tree

        Dim target_folder_dialog As New FolderBrowserDialog() With {
         .Description = "Select the target folder",
         .RootFolder = Environment.SpecialFolder.MyComputer,  'From where the Search starts
         .SelectedPath = "C:\" 'From where the Search starts
        }
        If target_folder_dialog.ShowDialog() = DialogResult.OK Then    'Target Folder is now found at the location indicated
            ' Appends a trailing backslash. The doubled one at the end is made one again when
            ' SelectedPath already ends in "\", e.g. "D:\" becomes "D:\\" and then "D:\"; the leading
            ' "\\" of a network share stays.
            target_folder = target_folder_dialog.SelectedPath & "\"
            If target_folder.EndsWith("\\") Then target_folder = target_folder.Substring(0, target_folder.Length - 1)

            Dim Antwort As MsgBoxResult

            ' Drops the trailing backslash for display only, so "D:\Videos\" is shown as
            ' "D:\Videos".
            Antwort = MsgBox("Confirm your target folder is: " & target_folder.Substring(0, target_folder.Length - 1), vbYesNo)
            ' Answering No leaves the setting unchanged and re-shows the prompt with the Search
            ' Folder button.
            If Antwort = MsgBoxResult.No Then
                Target_missing()
                Exit Sub
            End If
            ' Stored with the trailing backslash. On the next start, a non-empty value here skips
            ' the prompt.
            My.Settings.t_folder = target_folder 'Save location in settings
            My.Settings.Save()         'save settings var
            Go_further()  'and go on
        Else
            Dim infostring As String
            infostring = "The program needs a destination folder," & Chr(13) & Chr(10) &
            "where the processed streams are stored." & Chr(13) & Chr(10) & Chr(13) & Chr(10) &
            "If this folder is not specified, the program cannot work correctly. " & Chr(13) & Chr(10) &
            "Therefore it will be closed now."
            MessageBox.Show(infostring, "Target Folder missing.")

            Pos_sichern()   'Save position to settings  
            Application.Exit()
        End If
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        ' The prompt routines show the button again whenever another folder choice is needed.
        Button9.Hide()
        Select Case missing_folder
            Case "F"
                FFmpeg_locate()
            Case "T"
                Target_folder_locate()
        End Select
    End Sub

End Class
End Namespace
