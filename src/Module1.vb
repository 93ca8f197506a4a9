Namespace clever_FFmpeg_GUI
''' <summary>
''' State that passes between the screens and the helpers they share.
''' </summary>
Public Module Module1
    ' Source state, filled by Form2 from the analysis of the chosen source.
    Public InputVideo As String = ""
    Public target_folder As String = ""
    Public source_folder As String = ""
    Public destination_folder As String = ""
    Public change_destination As Integer = 0
    Public output As String = ""
    Public output1 As String = ""
    Public saveas As String = ""
    Public time1 As String = ""
    Public per_cent As Integer = 0
    Public offset As String = ""
    Public ext As String = ""
    Public ext_select As String = ""
    Public dursec As String = ""
    Public dursecms As String = ""
    Public time_lab As String = ""
    Public str_result As String = ""
    Public source_fps As String = ""
    Public source_res As String = ""
    Public scan_type As Integer = 0
    Public scan_order As String = ""
    Public video_offset As String = ""
    Public HDR_type As String = ""
    Public A_streams As String = ""
    Public S_streams As String = ""
    Public fst_s_track As Integer = 0
    Public selected_stream As String = ""
    Public ast As String = ""
    Public pl_start As String = "0"
    Public p_height As Integer = 720
    Public audio_codec As String = ""
    Public audio_channels As String = ""
    Public sample As String = ""
    Public valset As String = ""
    Public Chapters_Source As String = ""
    Public chapters_activated As Integer = 0
    Public chapters_type As String = ""
    Public writing_app As String = ""
    Public show_cmd As Integer = 0
    Public aborted As Integer = 0
    Public aborted_text As String = ""
    Public Title_text As String = ""
    Public os_bits As Integer = If(Environment.Is64BitOperatingSystem, 64, 32)
    Public batch_sfe As Integer = 0
    Public no_analysis As Integer = 0
    Public Analyze_ns_input As String = ""
    Public source_elements_obj As New List(Of Stream)
    Public BT_open_obj As New List(Of String)
    Public Streams_wf_obj As New List(Of String)
    Public caller As Integer = 0
    Public active_form As String = ""
    Public form_pos As String = "100?100"
    Public msbx_info As String = ""
    Public msbx_result As Integer = 0
    Public msbx_cf As Form
    Public bg_color_code As Color = Color.FromArgb(25, 25, 25)
    Public ProcessId, ProcessId1, ProcessId3 As Integer
    Public Ffm_proc, Ffp_proc, Fpl_proc, Ntp_proc As New Process

    ''' <summary>
    ''' Modal box built from msbx_info ("text~title~N", N = 1 OK, 2 Yes/No); msbx_result is 1 for
    ''' Yes or OK.
    ''' </summary>
    Public Sub Show_msbx(f As Form)
        Dim parts() As String = msbx_info.Split("~"c)
        Dim buttons As MessageBoxButtons = If(parts.Length > 2 AndAlso parts(2) = "2", MessageBoxButtons.YesNo, MessageBoxButtons.OK)
        Dim icon As MessageBoxIcon = If(buttons = MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxIcon.Information)
        Dim title As String = If(parts.Length > 1, parts(1), "")
        Dim answer As DialogResult
        If f Is Nothing OrElse f.IsDisposed Then
            answer = MessageBox.Show(parts(0), title, buttons, icon)
        Else
            answer = MessageBox.Show(f, parts(0), title, buttons, icon)
        End If
        msbx_result = If(answer = DialogResult.Yes OrElse answer = DialogResult.OK, 1, 0)
    End Sub

    Public Sub Bring_mtf(f As Form)
        If f Is Nothing OrElse f.IsDisposed Then Exit Sub
        f.Activate()
        f.BringToFront()
    End Sub

    ''' <summary>
    ''' Ends the processes still running under the stored ids; an id of a process that has ended
    ''' is normal and ignored.
    ''' </summary>
    Public Sub Open_Processes_check()
        For Each id As Integer In {ProcessId, ProcessId1, ProcessId3}
            If id = 0 Then Continue For
            Try
                Dim p As Process = Process.GetProcessById(id)
                If Not p.HasExited Then p.Kill()
            Catch ex As Exception
            End Try
        Next
        ProcessId = 0
        ProcessId1 = 0
        ProcessId3 = 0
    End Sub

    ''' <summary>
    ''' An output that exists already is not overwritten: a counter is put before the extension,
    ''' movie.mkv becomes movie_1.mkv, then movie_2.mkv.
    ''' </summary>
    Public Sub Out_file_check(ByRef path As String)
        Dim n As Integer = 0
        Dim stem As String = IO.Path.Combine(IO.Path.GetDirectoryName(path), IO.Path.GetFileNameWithoutExtension(path))
        Dim extension As String = IO.Path.GetExtension(path)
        Do While IO.File.Exists(path)
            n += 1
            path = stem & "_" & n & extension
        Loop
    End Sub

    ''' <summary>
    ''' Sets up Ntp_proc for the text editor. busy becomes 1 while an editor started before is still
    ''' open, so a second one does not start.
    ''' </summary>
    Public Sub Notepad_check(ByRef busy As Integer, Optional f As Form = Nothing)
        busy = 0
        If ProcessId1 <> 0 Then
            Try
                If Not Process.GetProcessById(ProcessId1).HasExited Then
                    busy = 1
                    msbx_info = "The editor is still open. Please close it first.~Editor open~1"
                    Show_msbx(f)
                    Exit Sub
                End If
            Catch ex As Exception
            End Try
            ProcessId1 = 0
        End If
        Ntp_proc = New Process
        Ntp_proc.StartInfo.FileName = "notepad.exe"
        Ntp_proc.StartInfo.UseShellExecute = False
    End Sub

    ''' <summary>
    ''' After an abort: tells aborted_text, removes the partial output and clears the flag.
    ''' </summary>
    Public Sub Aborted_check(path As String, Optional f As Form = Nothing)
        Open_Processes_check()
        msbx_info = aborted_text & "~Process aborted!~1"
        Show_msbx(f)
        Try
            If IO.File.Exists(path) Then IO.File.Delete(path)
        Catch ex As Exception
        End Try
        aborted = 0
    End Sub

    Private Sub Proc_Info(p As Process, name As String, redirect_output As Boolean)
        p.StartInfo.FileName = IO.Path.Combine(My.Settings.ffmpeg_path, name)
        p.StartInfo.UseShellExecute = False
        p.StartInfo.CreateNoWindow = True
        p.StartInfo.RedirectStandardError = Not redirect_output
        p.StartInfo.RedirectStandardOutput = redirect_output
    End Sub

    Public Sub F_Info()
        Proc_Info(Ffm_proc, "ffmpeg.exe", False)
    End Sub

    Public Sub FP_Info()
        Proc_Info(Ffp_proc, "ffprobe.exe", True)
    End Sub

    ''' <summary>
    ''' Runs ffprobe with args and returns what it writes.
    ''' </summary>
    Public Function FP_Run(args As String) As String
        FP_Info()
        Ffp_proc.StartInfo.Arguments = args
        Ffp_proc.Start()
        ProcessId1 = Ffp_proc.Id
        Dim out As String = Ffp_proc.StandardOutput.ReadToEnd()
        Ffp_proc.WaitForExit()
        Ffp_proc.Close()
        ProcessId1 = 0
        Return out
    End Function

    Public Sub FL_Info()
        Fpl_proc.StartInfo.FileName = IO.Path.Combine(My.Settings.ffmpeg_path, "ffplay.exe")
        Fpl_proc.StartInfo.UseShellExecute = False
        Fpl_proc.StartInfo.CreateNoWindow = True
    End Sub

    ''' <summary>
    ''' Disposes every open screen but keep and the start form, whose closing ends the program.
    ''' </summary>
    Public Sub Dispose_open_forms(keep As String)
        Dim open As New List(Of Form)
        For Each frm As Form In Application.OpenForms
            open.Add(frm)
        Next
        For Each frm As Form In open
            If frm.Name <> keep AndAlso frm.Name <> "Form0" Then frm.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Probes Analyze_ns_input with ffprobe and returns its streams and, when it has chapters, one
    ''' Chapters entry. no_analysis is 1 when ffprobe found nothing.
    ''' </summary>
    Public Function Analyze_new_source(f As Form) As List(Of Stream)
        Dim result As New List(Of Stream)
        Dim probe As String = FP_Run("-v error -show_streams -show_chapters -show_format -of flat=h=0 """ & Analyze_ns_input & """")
        Dim values As New Dictionary(Of String, String)
        For Each ln As String In probe.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim eq As Integer = ln.IndexOf("="c)
            If eq > 0 Then values(ln.Substring(0, eq)) = ln.Substring(eq + 1).Trim(""""c)
        Next
        Dim v = Function(key As String) If(values.ContainsKey(key), values(key), "")
        Dim i As Integer = 0
        Do While values.ContainsKey("stream." & i & ".index")
            Dim k As String = "stream." & i & "."
            Dim s As Stream
            Select Case v(k & "codec_type")
                Case "video"
                    If v(k & "disposition.attached_pic") = "1" Then
                        s = New Attachment With {.StreamType = "Attachment", .Attachment_fn = v(k & "tags.filename")}
                    Else
                        Dim rate() As String = v(k & "r_frame_rate").Split("/"c)
                        Dim fps As String = ""
                        If rate.Length = 2 AndAlso Val(rate(1)) <> 0 Then fps = Math.Round(Val(rate(0)) / Val(rate(1)), 3).ToString(Globalization.CultureInfo.InvariantCulture)
                        s = New Video With {.StreamType = "Video", .Resolution = v(k & "width") & "x" & v(k & "height"), .Framerate = fps}
                    End If
                Case "audio"
                    s = New Audio With {.StreamType = "Audio"}
                Case "subtitle"
                    s = New Subtitle With {.StreamType = "Subtitle"}
                Case "attachment"
                    s = New Attachment With {.StreamType = "Attachment", .Attachment_fn = v(k & "tags.filename")}
                Case Else
                    i += 1
                    Continue Do
            End Select
            s.Id = v(k & "index")
            s.Codec = v(k & "codec_name")
            If Val(v(k & "bit_rate")) > 0 Then s.Bitrate = CStr(Math.Round(Val(v(k & "bit_rate")) / 1000))
            s.Language = v(k & "tags.language")
            s.StartTime = v(k & "start_time")
            Dim d As String = v(k & "duration")
            If Val(d) = 0 Then d = v(k & "tags.DURATION")
            If d.Contains(":") Then d = CStr(TimeSpan.Parse(d.Substring(0, Math.Min(d.Length, 16))).TotalSeconds)
            If Val(d) = 0 AndAlso s.StreamType <> "Attachment" Then d = v("format.duration")
            If Val(d) > 0 Then s.Duration = CStr(Math.Round(Val(d) * 1000))
            result.Add(s)
            i += 1
        Loop
        If values.ContainsKey("chapter.0.id") Then
            result.Add(New Chapters With {.StreamType = "Chapters", .Id = "", .Duration = ""})
        End If
        no_analysis = If(result.Count = 0, 1, 0)
        Return result
    End Function

    ''' <summary>
    ''' 0 chooses the folder of ffmpeg, ffprobe and ffplay, 1 the target folder; both are saved.
    ''' </summary>
    Public Sub Search_Folder(kind As Integer)
        Dim dlg As New FolderBrowserDialog With {
            .Description = If(kind = 0, "Select the folder that contains ffmpeg.exe", "Select the target folder"),
            .SelectedPath = If(kind = 0, My.Settings.ffmpeg_path, target_folder)
        }
        If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
        If kind = 0 Then
            My.Settings.ffmpeg_path = dlg.SelectedPath
            F_Info()
            FP_Info()
            FL_Info()
        Else
            target_folder = dlg.SelectedPath.TrimEnd("\"c) & "\"
            If change_destination = 0 Then destination_folder = target_folder
            My.Settings.t_folder = target_folder
        End If
        My.Settings.Save()
    End Sub

    Public Sub Play_it(args As String)
        FL_Info()
        Fpl_proc.StartInfo.Arguments = Mono_args(args)
        Fpl_proc.Start()
        ProcessId1 = Fpl_proc.Id
    End Sub

    ''' <summary>
    ''' Mono splits the arguments as a shell does, dropping single quotes and backslashes that
    ''' filter options need as they get them on Windows: there they are handed on escaped.
    ''' </summary>
    Public Function Mono_args(args As String) As String
        If Environment.OSVersion.Platform = PlatformID.Unix Then Return args.Replace("\", "\\").Replace("'", "\'")
        Return args
    End Function

    ''' <summary>
    ''' str_result in seconds ("83.5") becomes time_lab "00:01:23.500".
    ''' </summary>
    Public Sub TimeConversion1()
        Dim t As TimeSpan = TimeSpan.FromMilliseconds(Math.Round(Val(str_result) * 1000))
        time_lab = String.Format("{0:00}:{1:00}:{2:00}.{3:000}", Math.Floor(t.TotalHours), t.Minutes, t.Seconds, t.Milliseconds)
    End Sub

    ''' <summary>
    ''' Fits a preview of width w and height h (ar = height / width) into the screen's working
    ''' area, both even; res gets the width and the height, x the width.
    ''' </summary>
    Public Sub Preview_within_bounds(ByRef w As Object, ByRef h As Integer, ByRef x As Integer, ar As Double, res As List(Of String))
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        If Val(w) > area.Width * 0.9 Then
            w = Int(area.Width * 0.9 / 2) * 2
            h = Int(Val(w) * ar / 2) * 2
        End If
        If h > area.Height * 0.9 Then
            h = Int(area.Height * 0.9 / 2) * 2
            w = Int(h / ar / 2) * 2
        End If
        x = Val(w)
        res.Clear()
        res.Add(CStr(w))
        res.Add(CStr(h))
    End Sub

    ''' <summary>
    ''' Runs ffmpeg with args and shows its progress ("time=" against durMs) in pb and pct, the
    ''' last log line in line. Ends ffmpeg when aborted becomes 1. The tag says what else is done
    ''' with the log: "AEVD?" and "F4N1?" keep it in valset, "F38S?file" writes the errors of a
    ''' scan to file, "?", "AESP?" and "F40EX?" show progress only.
    ''' </summary>
    Public Async Function Myproc_Doit(pb As ProgressBar, pct As Label, line As Label, durMs As String, args As String, tag As String, f As Form) As Task
        Dim kind As String = tag.Split("?"c)(0)
        Dim log As New Text.StringBuilder
        F_Info()
        If kind = "F38S" Then args = "-hide_banner -v error -stats " & args
        Ffm_proc.StartInfo.Arguments = args
        pb.Value = 0
        pb.Show()
        pct.Show()
        line.Show()
        Ffm_proc.Start()
        ProcessId = Ffm_proc.Id
        Dim sr As IO.StreamReader = Ffm_proc.StandardError
        Do
            Dim ln As String = Await sr.ReadLineAsync()
            If ln Is Nothing Then Exit Do
            If aborted = 1 Then
                Open_Processes_check()
                Exit Do
            End If
            Dim pos As Integer = ln.IndexOf("time=")
            If pos >= 0 Then
                line.Text = String.Format("{0, -15}{1}", "FFmpeg:", ln.Trim)
                Dim ts As TimeSpan
                If Val(durMs) > 0 AndAlso TimeSpan.TryParse(ln.Substring(pos + 5).Split(" "c)(0), ts) Then
                    per_cent = CInt(Math.Min(Math.Max(Math.Round(ts.TotalMilliseconds / Val(durMs) * 100), 0), 100))
                    pb.Value = per_cent
                    pct.Text = per_cent & "%"
                End If
            Else
                log.AppendLine(ln)
            End If
        Loop
        Ffm_proc.WaitForExit()
        Ffm_proc.Close()
        ProcessId = 0
        If aborted = 0 Then
            pb.Value = 100
            pct.Text = "100%"
        End If
        Select Case kind
            Case "AEVD", "F4N1"
                valset = log.ToString
            Case "F38S"
                IO.File.WriteAllText(tag.Substring(5), log.ToString)
        End Select
    End Function

    Private stopping As Boolean = False

    ''' <summary>
    ''' Ends the program: running processes are ended, the settings saved and every screen closed.
    ''' Closing the screens runs their FormClosing again, which calls back here: only the first
    ''' call acts.
    ''' </summary>
    Public Sub App_stop()
        If stopping Then Exit Sub
        stopping = True
        Open_Processes_check()
        My.Settings.Save()
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Text for the label that tells where the outputs go.
    ''' </summary>
    Public Function Show_d(c As Integer) As String
        If c = 0 Then Return "Output to the target folder"
        Return "Output beside the source"
    End Function

    ''' <summary>
    ''' First line of "ffmpeg -version", as the settings screen shows it.
    ''' </summary>
    Public Function FFmpeg_version() As String
        F_Info()
        Ffm_proc.StartInfo.Arguments = "-version"
        Ffm_proc.StartInfo.RedirectStandardOutput = True
        Ffm_proc.Start()
        Dim first As String = Ffm_proc.StandardOutput.ReadLine()
        Ffm_proc.StandardOutput.ReadToEnd()
        Ffm_proc.WaitForExit()
        Ffm_proc.Close()
        Ffm_proc.StartInfo.RedirectStandardOutput = False
        Return If(first, "")
    End Function
End Module
End Namespace
