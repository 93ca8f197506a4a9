' Lets the user merge several media files into one without re-encoding. The first row comes from
' the globally selected input file; more rows come from an open-file dialog or from files dropped
' on the form or grid, each row holding a checkbox and a path. On start, every checked path is
' written to a list file in the target folder, and ffmpeg's concat demuxer is run on it with
' stream copy. The form reads ffmpeg's error stream until the process exits or the abort flag is
' set, then reports, deletes the list file and returns to the main form. Settings, folders, the
' extension, the ffmpeg process and the abort flag are shared globals.
Namespace clever_FFmpeg_GUI
Public Class Form9
    Dim zeile As String = ""
    ReadOnly fn_length As Integer = 125
    Dim f9_counter As Integer = 0

    ReadOnly selected_rows As Integer = 0
    Dim inp_video As String = ""
    Dim output1 As String = ""

    Private Sub Form9_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Title_text = $"{"clever FFmpeg-GUI v" & ProductVersion,-160}{"© by CaldaLia"}"
        Text = Title_text
        Location = New Point(My.Settings.spos_x, My.Settings.spos_y)
        Button7.Hide()
        ProgressBar1.Hide()
        DataGridView1.RowHeadersVisible = False
        DataGridView1.RowsDefaultCellStyle.BackColor = Color.LightSteelBlue
        DataGridView1.RowsDefaultCellStyle.ForeColor = Color.Black
        DataGridView1.DefaultCellStyle.SelectionBackColor = Color.LightSteelBlue
        DataGridView1.ColumnHeadersDefaultCellStyle.Alignment =
        DataGridViewContentAlignment.MiddleCenter
        Button2.Hide()
        Label4.Hide()
        Label9.Hide()
        f9_counter = 0
        inp_video = InputVideo
        output = IO.Path.Combine(target_folder, IO.Path.GetFileNameWithoutExtension(InputVideo))
        ' The default target is the first input's name plus "_joined" and the current extension,
        ' inside the target folder.
        output1 = output & "_joined" & ext
        Label8.Text = $"{"Target file:",-16}{IO.Path.GetFileName(output1)}"
        Label20.Text = $"{"Source file:",-15}{"Multiple files"}"
        Label15.Text = "Only files of the same type are allowed.They must have the same video codec," & vbNewLine &
        "the same audio codec, the same video resolution.The selected files will be merged."
        F_Info()
        Add_video()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Add new Video. 
        Dim OpenFileDialog1 As New OpenFileDialog
        ' The counter already includes the row added on load, so this button only adds files while
        ' fewer than 21 rows exist.
        If f9_counter < 21 Then

            With OpenFileDialog1
                .InitialDirectory = source_folder
                .Title = "Open Source File"
                .Multiselect = False
                .Filter =
            "Video & Audio Files|*.flv;*.mp4;*.wmv;*.avi;*.ts;*.m2ts;*.mpg;*.m2v;*.mp2;" & "*.mkv;*.mpeg;*.mxf;*.webm;*.mov;*.mts;*.vob;*.dat;*.wav;*.mpa;*.mka;*.m4a;*.mp3;*.aac;*.ac3;*.dts|" &
            "All Files|*.*"
                If .ShowDialog = DialogResult.OK Then
                    source_folder = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
                    inp_video = OpenFileDialog1.FileName
                    ext = IO.Path.GetExtension(inp_video)
                    ' DataGridView1 anzeige 
                    Add_video()
                End If
            End With
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Save Target Video   
        Dim SaveFileDialog1 As New SaveFileDialog With {
                .Title = "Save Video As...",
                .InitialDirectory = target_folder,
                .FileName = IO.Path.GetFileNameWithoutExtension(InputVideo)
            }
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then

            ' Only the file name from the dialog is kept, and it is placed in target_folder
            ' further down. For example, a chosen name "movie" with ext ".mp4" becomes
            ' target_folder\movie_joined.mp4.
            output1 = IO.Path.GetFileName(SaveFileDialog1.FileName) & "_joined" & ext
            Label8.Text = $"{"Target file:",-16}{IO.Path.GetFileName(output1)}"
            Label8.Show()
            Button2.Show()
            output1 = IO.Path.Combine(target_folder, output1)
        Else
            Label8.Hide()
            output1 = ""
            Button2.Hide()
        End If
    End Sub

    Private Sub Form9_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Beenden
        Open_Processes_check()
        Pos_sichern()
        App_stop()
    End Sub

    Private Sub Pos_sichern()
        My.Settings.spos_x = Left
        My.Settings.spos_y = Top
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Runs once the ffmpeg read loop has ended; it reports the result and removes the temporary
    ''' concat list.
    ''' </summary>
    Private Sub P_closed()
        ' Prozess schließt
        Label8.Text = $"{"Target file:",-16}{output1}"
        Button7.Hide()
        Label9.Hide()
        Open_Processes_check()
        If aborted = 0 Then
            MessageBox.Show("Done!", "Join Video")
        Else
            Aborted_check(output1)
        End If
        If IO.File.Exists(IO.Path.Combine(target_folder, "vidlist.txt")) Then
            IO.File.Delete(IO.Path.Combine(target_folder, "vidlist.txt"))
        End If
        Pos_sichern()
        Form1.Show()
        Dispose()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Button to Main Screen
        Pos_sichern()
        Form1.Show()
        Dispose()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Abort
        aborted_text = "Join Video aborted."
        ' The read loop in the start handler checks this flag after each line and stops once it is
        ' 1.
        aborted = 1
    End Sub

    Private Sub Start_form()
    End Sub

    Private Sub Add_video()
        ' Add Video in DataGridView
        f9_counter += 1
        DataGridView1.Rows.Add(1)
        ' Rows are only ever appended here, so the counter equals the row count and counter - 1 is
        ' the new row's index.
        DataGridView1.Rows(f9_counter - 1).Cells(0).Value = True
        DataGridView1.Rows(f9_counter - 1).Cells(1).Value = inp_video
        ' The start button appears only when at least two files are listed and a target name is
        ' set.
        If f9_counter > 1 And output1 IsNot "" Then
            Button2.Show()
        End If
    End Sub

    Private Sub Track_test()
        ' Track Test
        ' Check if file exists and if not create it
        ' Open file for writing
        If Not IO.File.Exists(IO.Path.Combine(target_folder, "vidlist.txt")) Then
            IO.File.Create(IO.Path.Combine(target_folder, "vidlist.txt")).Dispose()
        End If
        ' The writer opens in append mode, so it relies on P_closed deleting the list after each
        ' run.
        Dim f As New IO.StreamWriter(IO.Path.Combine(target_folder, "vidlist.txt"), True)


        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(0).Value = True Then
                ' Write information to file
                f.WriteLine("file '" & Replace(CStr(DataGridView1.Rows(i).Cells(1).Value), "'", "'\''") & "'")
            End If
        Next
        f.Close()
    End Sub

    Private Sub ThisForm_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter, DataGridView1.DragEnter
        ' Zugriff auf Form9 und DatagridView via Drag&Drop
        ' override default cursor to copy cursor
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub

    Private Sub ThisForm_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop, DataGridView1.DragDrop
        ' Get list of files dropped
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Each dropped file becomes its own row, and the last one dropped sets the source
            ' folder and extension.
            Dim files() As String = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
            For i As Integer = 0 To files.Count - 1
                inp_video = files(i)
                source_folder = IO.Path.GetDirectoryName(inp_video)
                ext = IO.Path.GetExtension(inp_video)
                ' DataGridView1 anzeige 
                Add_video()
            Next
        End If
    End Sub

    Private Async Sub Button2_ClickAsync(sender As Object, e As EventArgs) Handles Button2.Click
        ' Start Button     
        Button1.Hide()
        Button2.Hide()
        Button3.Hide()
        Button6.Hide()
        ' The list file has to exist before ffmpeg starts, because the concat input below reads
        ' it.
        Track_test()
        Dim time_test = 0
        ' The -safe 0 option lets the list hold absolute paths, and -c copy joins the streams
        ' without re-encoding. The quoted output path is appended after writing_app.
        zeile = "-y -f concat -safe 0 -i """ & IO.Path.Combine(target_folder, "vidlist.txt") & """ -c copy " & writing_app
        Ffm_proc.StartInfo.Arguments = zeile
        saveas = """" & output1 & """"
        zeile &= saveas
        If show_cmd = 1 Then
            MessageBox.Show("ffmpeg.exe " & zeile, "Ffmpeg Command Line")
        End If
        Button7.Show()
        Label9.Show()
        Ffm_proc.StartInfo.Arguments = zeile
        Ffm_proc.Start()
        ProcessId = Ffm_proc.Id
        Do
            Dim sr As IO.StreamReader = Ffm_proc.StandardError
            Dim ln As String = Await sr.ReadLineAsync()
            Label9.Text = $"{"FFmpeg:",-15}{ln}"
            ' InStr is 1-based, so pos + 4 is the 0-based index just after "time=". The next 11
            ' characters are read as the time, for example "00:00:30.00".
            Dim pos As Integer = InStr(1, ln, "time=", CompareMethod.Binary)
            If Not aborted = 1 Then
                Try
                    If pos > 0 And time_test > 0 Then
                        time1 = ln.Substring(pos + 4, 11)
                        ' The elapsed milliseconds are divided by Val(dursec) and scaled to a
                        ' percentage clamped to 0..100. With 30000 ms and a dursec of 60000, the
                        ' result is 50.
                        per_cent = CInt(Math.Min(Math.Max(Math.Round(TimeSpan.Parse(time1).TotalMilliseconds / Val(dursec) * 100), 0), 100))
                        ProgressBar1.Value = per_cent
                        Label4.Text = per_cent & "%"
                    End If
                Catch ex As Exception
                End Try
                ' Reading continues while ffmpeg runs. Leaving this loop needs either the abort
                ' flag or an exited process.
                If Not Ffm_proc.HasExited Then
                    Continue Do
                End If
            End If
            sr.Close()
            Ffm_proc.Close()
            Exit Do
        Loop
        ' The bar is set to 100% whatever the outcome, before P_closed shows the result.
        ProgressBar1.Value = 100
        Label4.Text = "100%"
        Button6.Show()
        P_closed()
    End Sub
End Class
End Namespace
