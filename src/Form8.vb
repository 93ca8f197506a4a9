' Cuts a range out of InputVideo into a new file named with "_cutted", copying the streams without
' re-encoding, after moving the chosen start and end times onto frame boundaries found with
' ffprobe. The user types the times into the two masked boxes. Button3 runs Times_check to
' validate them and convert them to seconds, then Key_frames_check probes the frames near each
' time, writes corrected times back into the boxes and calls Times_check again. Button4 previews
' the range with ffplay, and Button2 runs ffmpeg, showing progress read from its stderr until
' P_closed returns to Form1. The field [switch] links these steps: 1 lets edits of the time boxes
' clear earlier keyframe results, 2 marks the code's own writes so they are kept, and 0 tells
' Button3 that Times_check refused the times.
Imports System.IO

Namespace clever_FFmpeg_GUI
Public Class Form8
    ''' <summary>
    ''' Start and end of the selection in milliseconds as text, filled by Times_check from the
    ''' masked boxes.
    ''' </summary>
    Dim starttime As String = ""
    Dim endtime As String = ""
    ''' <summary>
    ''' Full target path: the shared output base plus "_cutted" plus the source extension, set in
    ''' Load.
    ''' </summary>
    Dim output1 As String = ""
    ''' <summary>
    ''' Start, duration and end in seconds as text with a dot as decimal separator, because they go
    ''' straight onto ffprobe, ffplay and ffmpeg command lines.
    ''' </summary>
    Dim sta_sec As String = ""
    Dim dur_sec As String = ""
    Dim end_sec As String = ""
    ''' <summary>
    ''' 1 while the user edits the times, 2 while Key_frames_check writes corrected times into the
    ''' boxes, 0 after Times_check refused the input.
    ''' </summary>
    Dim [switch] As Integer = 0
    ''' <summary>
    ''' Evaluated once when the form is created, so source_fps must be set before that. It is one
    ''' frame interval in seconds: 25 fps gives 0.04. An unknown rate (no video) gives 0.
    ''' </summary>
    Dim frame_diff As Double = If(Val(source_fps) > 0, Math.Round(1000 / Val(source_fps) / 1000, 3), 0)

    Private Sub Form8_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Title_text = String.Format("{0, -160}{1}", "clever FFmpeg-GUI" & " v" & Me.ProductVersion, "© by CaldaLia")
        Me.Text = Title_text
        Me.Location = New System.Drawing.Point(My.Settings.spos_x, My.Settings.spos_y)
        Button2.Hide()
        Button7.Hide()
        Label4.Hide()
        Label6.Hide()
        Label9.Hide()
        TextBox10.Text = ""
        TextBox11.Text = ""
        TextBox13.Text = ""
        Label9.Hide()
        ProgressBar1.Hide()
        Label4.Hide()
        output1 = output & "_cutted" & ext
        Label8.Text = String.Format("{0, -16}{1}", "Target file:", System.IO.Path.GetFileName(output1))
        Label20.Text = String.Format("{0, -15}{1}", "Source file:", System.IO.Path.GetFileName(InputVideo))
        Label40.Text = time_lab
        Label41.Text = ""
        Label42.Text = ""
        Label43.Text = ""
        If source_fps <> "" Then
            Label41.Text = source_fps & " fps"
        End If
        Label42.Text = source_res
        Select Case scan_type
            Case 0
                Label43.Text = "Progressive"
            Case 1
                Label43.Text = "Interlaced, " & scan_order
            Case Else
                Label43.Text = ""
        End Select
        If video_offset = "" Then
            Label22.Text = ""
        Else
            Label22.Text = "Video Offset                   " & video_offset
        End If
        F_Info()
        FP_Info()
        FL_Info()
        ' Set to 1 before the masked boxes are filled, so the TextChanged handlers already run
        ' Kf_hide here and Label7 starts with the start-cut hint.
        [switch] = 1
        sta_sec = "0.000"
        ' dursec is in milliseconds, so 125000 becomes "125"; the Replace keeps a dot in cultures
        ' that use a decimal comma.
        dur_sec = (Val(dursec) / 1000).ToString.Replace(",", ".")
        MaskedTextBox1.Text = "000000000"
        MaskedTextBox2.Text = Label40.Text
        MaskedTextBox1.Select()
    End Sub

    Private Sub Form8_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Open_Processes_check()
        Pos_sichern()
        App_stop()
    End Sub
    ''' <summary>
    ''' Stores the window position in settings; Load reads it back to place this form.
    ''' </summary>
    Private Sub Pos_sichern()
        My.Settings.spos_x = Left
        My.Settings.spos_y = Top
        My.Settings.Save()
    End Sub

    ' Cut manual ist beendet der Prozess sich
    ' Anzeige von tags Ausblenden Fortschritt entfernen
    ' und dem cut aufrufer anzeigen das der Prozess beendet wurde
    Private Sub P_closed()
        Label4.Show()
        Label8.Text = String.Format("{0, -16}{1}", "Target file:", Path.GetFileName(output1))
        Label9.Hide()
        Label5.Show()
        Button7.Hide()
        Label4.Show()
        Open_Processes_check()
        Pos_sichern()
        ' aborted is set by Button7 during the cut; only a run that was not aborted reports
        ' success, otherwise output1 goes to Aborted_check.
        If aborted = 0 Then
            MessageBox.Show("Done!", "Video Cut")
        Else
            Aborted_check(output1)
        End If
        Form1.Show()
        Me.Dispose()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Pos_sichern()
        Form1.Show()
        Me.Dispose()
    End Sub
    'globaler thread abbrechen
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Only sets the shared flag; the read loop in Button2_ClickAsync sees it after the next
        ' stderr line and leaves.
        aborted_text = "Video cutting aborted."
        aborted = 1
    End Sub

    Private Sub Key_frames_check()
        Label6.Text = "Searching for Key Frames ..."
        Label6.Show()
        Label6.Refresh()
        TextBox14.Text = ""
        TextBox15.Text = ""
        Label16.Text = ""
        Label17.Text = ""
        Label19.Text = ""
        Label21.Text = ""
        TextBox23.Text = ""
        TextBox24.Text = ""
        Dim a, time4 As String
        Dim key_found As Integer = 0
        Dim kf_sb As String = ""
        Dim time_of_kf As String
        Dim pts_time As String = ""
        Dim loops As Integer
        Dim time1_int As Integer
        ' Pass 1 looks around the start time, pass 2 around the end time.
        For loops = 1 To 2
            Select Case loops
                Case 1
                    ' Assigning Val to an Integer rounds it, so a start of 30.2 gives 30 and then
                    ' 22, starting the probe window 8 s early; the end window starts 2 s early
                    ' only when the end is above 8 s.
                    time1_int = Val(sta_sec)
                    If time1_int > 8 Then time1_int -= 8 Else time1_int = 0
                Case Else
                    time1_int = Val(end_sec)
                    If time1_int > 8 Then time1_int -= 2
            End Select
            time4 = time1_int.ToString.Replace(",", ".")
            ' The start is probed only when above zero, the end only when CheckBox1 is ticked;
            ' Times_check clears the box when the end equals the duration.
            If loops = 1 And Val(sta_sec) > 0 Or loops = 2 And CheckBox1.Checked = True Then
                'search for kfs:
                For probe_pass As Integer = 0 To 1
                    ' The first probe reads one second from the 10 s mark asking for pkt_pts_time;
                    ' if Val finds no number, or zero, at the start of that output, the second
                    ' probe requests pts_time instead.
                    If probe_pass = 0 Then
                        a = "-loglevel error -read_intervals 10%+1 -select_streams v:0 " &
                        "-show_entries frame=pkt_pts_time -of csv=print_section=0 " & Chr(34) & InputVideo & Chr(34)
                    Else
                        If Val(pts_time) = 0 Then
                            time_of_kf = "pts_time"
                        Else
                            time_of_kf = "pkt_pts_time"
                        End If
                        ' The read_intervals value "time4%+20" reads 20 seconds from time4, for
                        ' example "22%+20" covers 22 s to 42 s, listing time, picture type and key
                        ' flag of each video frame.
                        a = "-loglevel error -read_intervals " & time4.Replace(",", ".") & "%+20 " &
                        "-select_streams v:0 -show_entries frame=" & time_of_kf & ",pict_type,key_frame -of csv=print_section=0 " _
                        & Chr(34) & InputVideo & Chr(34)
                    End If
                    If show_cmd = 1 Then MessageBox.Show("ffprobe.exe " & a, "ffprobe Command Line")
                    Ffp_proc.StartInfo.Arguments = a
                    Dim probe_reader As StreamReader
                    Dim probe_output As String = ""
                    Ffp_proc.Start()
                    ProcessId1 = Ffp_proc.Id
                    ' ReadLine waits for each line, so stdout is drained while ffprobe runs;
                    ' ReadToEnd below collects what remains after it exits.
                    Do
                        probe_reader = Ffp_proc.StandardOutput
                        probe_output += probe_reader.ReadLine & vbCrLf
                    Loop While Not Ffp_proc.HasExited
                    ' Lines still in the pipe when ffprobe has exited.
                    probe_output += probe_reader.ReadToEnd
                    ProcessId1 = 0
                    probe_reader.Close()
                    Ffp_proc.Close()
                    ' After the second pass this holds the frame list parsed below; after the
                    ' first it only decides which time field to request.
                    pts_time = probe_output
                Next
            End If
            Select Case loops
                Case 1
                    If Val(sta_sec) > 0 Then
                        Dim nextcount = 0
                        'searching for actual kf:
                        Dim ary() = pts_time.Split(vbCrLf.ToCharArray)
                        For i = 0 To ary.Length - 1
                            ' Lines are parsed as the key flag, a comma, the time and the picture
                            ' type, e.g. "1,12.345000,I": Substring(2) drops "1,", t1 is 9,
                            ' Substring(2, t1 - 3) gives "12.345" and Substring(2, t1 - 1) gives
                            ' "12.34500".
                            If ary(i).Contains("I") And ary(i).Contains(".") Then
                                Dim t1 = ary(i).Substring(2).IndexOf(",")
                                If t1 <> -1 Then
                                    If Val(ary(i).Substring(2, t1 - 1)) > Val(TextBox10.Text) Then
                                        Exit For
                                    Else
                                        kf_sb = ary(i).Substring(2, t1 - 3)
                                        TextBox14.Text = kf_sb
                                        Label16.Text = "Keyframe before Starttime"
                                        TextBox14.Refresh()
                                        Label16.Refresh()
                                        key_found = 1
                                        nextcount = i
                                    End If
                                End If
                            End If
                        Next
                        ' searching for next p frame after kf:
                        For f As Integer = nextcount To ary.Length - 1
                            If ary(f).Contains("P") And ary(f).Contains(".") Then
                                Dim t1 = ary(f).Substring(2).IndexOf(",")
                                If t1 <> -1 Then
                                    ' The time is padded to six integer digits and cut to
                                    ' "000012.345", giving TimeSpan text "00:00:12.3450000"; the
                                    ' appended ".000" covers whole seconds such as "00:00:12", and
                                    ' the 12 characters from eight before the first dot give
                                    ' "00:00:12.345".
                                    Dim hms = "000000" & ary(f).Substring(2, t1 - 1)
                                    Dim k = hms.IndexOf(".")
                                    Dim j = TimeSpan.FromSeconds(CDbl(hms.Substring(k - 6, 10))).ToString & ".000"
                                    k = j.IndexOf(".")
                                    j = j.Substring(k - 8, 12)
                                    ' 2 keeps MaskedTextBox1_Textchanged from running Kf_hide for
                                    ' this write.
                                    [switch] = 2
                                    TextBox15.Text = ary(f).Substring(2, t1 - 3)
                                    Label17.Text = "Correct Starttime"
                                    TextBox15.Refresh()
                                    Label17.Refresh()
                                    MaskedTextBox1.Text = j
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Case Else
                    If CheckBox1.Checked = True Then
                        Dim nextcount = 0
                        'searching for actual kf:
                        Dim ary() = pts_time.Split(vbCrLf.ToCharArray)
                        For i = 0 To ary.Length - 1
                            If ary(i).Contains("I") And ary(i).Contains(".") Then
                                Dim t1 = ary(i).Substring(2).IndexOf(",")
                                If t1 <> -1 Then
                                    If Val(ary(i).Substring(2, t1 - 1)) >= Val(TextBox11.Text) Then
                                        Label19.Text = "Keyframe after Endtime"
                                        TextBox23.Text = ary(i).Substring(2, t1 - 3)
                                        Label19.Refresh()
                                        TextBox23.Refresh()
                                        key_found = 1
                                        nextcount = i
                                        Exit For
                                    End If
                                End If
                            End If
                        Next
                        ' searching for previous p frame before kf:
                        For f As Integer = nextcount To 0 Step -1
                            If ary(f).Contains("P") And ary(f).Contains(".") Then
                                Dim t1 = ary(f).Substring(2).IndexOf(",")
                                If t1 <> -1 Then
                                    Dim hms = "000000" & ary(f).Substring(2, t1 - 1)
                                    Dim k = hms.IndexOf(".")
                                    Dim j = TimeSpan.FromSeconds(CDbl(hms.Substring(k - 6, 10))).ToString & ".000"
                                    k = j.IndexOf(".")
                                    j = j.Substring(k - 8, 12)
                                    [switch] = 2
                                    Label21.Text = "Correct Endtime"
                                    TextBox24.Text = ary(f).Substring(2, t1 - 3)
                                    Label21.Refresh()
                                    TextBox24.Refresh()
                                    MaskedTextBox2.Text = j
                                    Exit For
                                End If
                            End If
                        Next
                    End If
            End Select
        Next
        Select Case key_found
            Case 0
                Label7.Hide()
                Label6.Text = "No Keyframes found!"
                Button3.Show()
                Button4.Show()
            Case 1
                ' Re-reads the corrected boxes so TextBox10, TextBox11, TextBox13, sta_sec,
                ' end_sec and dur_sec all match the frame times used for the cut.
                Times_check()
                Label7.Text = "The Startcut is done at the keyframe at " & kf_sb & " seconds"
                Label6.Hide()
                Kf_show()
        End Select
        ' Back to 1 so later edits of the boxes clear these results again.
        [switch] = 1
    End Sub

    ''' <summary>
    ''' Clears all keyframe results and hides Button2, so after any edit of the times the cut cannot
    ''' start until Button3 has checked them again.
    ''' </summary>
    Private Sub Kf_hide()
        Button2.Hide()
        Label6.Hide()
        Label7.Text = "The start cut always occurs at the keyframe BEFORE the specified start cut time."
        Label7.Show()
        TextBox10.Hide()
        TextBox11.Hide()
        TextBox13.Hide()
        TextBox14.Text = ""
        TextBox15.Text = ""
        Label16.Text = ""
        Label17.Text = ""
        Label19.Text = ""
        Label21.Text = ""
        TextBox23.Text = ""
        TextBox24.Text = ""
    End Sub
    Private Sub Kf_show()
        Button2.Show()
        Button3.Show()
        Button4.Show()
    End Sub
    ''' <summary>
    ''' On any refused time it sets [switch] to 0 and exits before changing the shown fields;
    ''' Button3 reads that flag.
    ''' </summary>
    Private Sub Times_check()
        Try
            ' Both values are in milliseconds, like dursec. A text that TimeSpan cannot parse,
            ' such as minutes above 59, is refused in the Catch like the other wrong times.
            starttime = TimeSpan.Parse(MaskedTextBox1.Text).TotalMilliseconds.ToString
            endtime = TimeSpan.Parse(MaskedTextBox2.Text).TotalMilliseconds.ToString
            If Val(endtime) > Val(dursec) Then
                MessageBox.Show("Selected Endtime > Duration.", "Endtime Error!")
                [switch] = 0
                Exit Sub
            End If
            If Val(starttime) >= Val(endtime) Then
                MessageBox.Show("Starttime >= Endtime.", "Selected Times Error!")
                [switch] = 0
                Exit Sub
            End If
            ' Cutting to the very end needs no end keyframe, so the end search is switched off.
            If Val(endtime) = Val(dursec) Then
                CheckBox1.Checked = False
            End If
            Dim start_text As String
            ' Padding then truncating gives three decimals: 12.5 becomes "12.5000" and then
            ' "12.500", while 12 has no dot and becomes "12.000".
            start_text = (Val(starttime) / 1000).ToString.Replace(",", ".")
            Dim l = start_text.IndexOf(".")
            If l > 0 Then
                start_text += "000"
                TextBox10.Text = start_text.Substring(0, l + 4)
            Else
                start_text += ".000"
                TextBox10.Text = start_text
            End If
            Dim end_text As String
            end_text = (Val(endtime) / 1000).ToString.Replace(",", ".")
            l = end_text.IndexOf(".")
            If l > 0 Then
                end_text += "000"
                TextBox11.Text = end_text.Substring(0, l + 4)
            Else
                end_text += ".000"
                TextBox11.Text = end_text
            End If
            sta_sec = (Val(starttime) / 1000).ToString.Replace(",", ".")
            end_sec = (Val(endtime) / 1000).ToString.Replace(",", ".")
            ' Rounding to milliseconds keeps float error off the command lines: 0.3 - 0.1, which
            ' gives 0.19999999999999998, is written as 0.2.
            dur_sec = Math.Round(Val(endtime) / 1000 - Val(starttime) / 1000, 3).ToString.Replace(",", ".")
            If Val(dur_sec) > 0 Then
                Dim dur_text As String
                dur_text = dur_sec
                l = dur_text.IndexOf(".")
                If l > 0 Then
                    dur_text += "000"
                    TextBox13.Text = dur_text.Substring(0, l + 4)
                Else
                    dur_text += ".000"
                    TextBox13.Text = dur_text
                End If
                Button2.Show()
            Else
                TextBox13.Hide()
                Kf_hide()
                Button2.Hide()
            End If
            TextBox10.Show()
            TextBox11.Show()
            TextBox13.Show()
            TextBox10.Refresh()
            TextBox11.Refresh()
            TextBox13.Refresh()
        Catch ex As Exception
            MessageBox.Show("Not a valid time.", "Selected Times Error!")
            [switch] = 0
        End Try
    End Sub
    ''' <summary>
    ''' Moves the caret to the first mask position when the box gets focus.
    ''' </summary>
    Private Sub maskedTextBox1_Enter(sender As Object, e As EventArgs) Handles MaskedTextBox1.Enter
        SendKeys.Send("{HOME}")
    End Sub
    Private Sub maskedTextBox2_Enter(sender As Object, e As EventArgs) Handles MaskedTextBox2.Enter
        SendKeys.Send("{HOME}")
    End Sub
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        Button4.Hide()
        Dim play_args, seek_arg, length_arg, scale_filter As String
        seek_arg = " -ss " & sta_sec
        length_arg = " -t " & (Val(dur_sec) + 0.001).ToString.Replace(",", ".")
        ' source_res must be in WxH form, or res_ary(1) throws.
        Dim res_ary = source_res.Split("x"c)
        Dim x = res_ary(0).Trim
        Dim y = res_ary(1).Trim
        ' Width is scaled to 720 and height kept in proportion, rounded to an even number:
        ' 1920x1080 gives 1080 * 0.375 = 405, half is 202.5, which rounds to even 202, so the
        ' filter is scale=720:404.
        Dim newsize = 720 / Val(x)
        scale_filter = "scale=720:" & (Math.Round(Val(y) * newsize / 2, 0) * 2).ToString
        ' drawtext prints each frame's timestamp as h:m:s, centred near the bottom, using a font
        ' file under C:/Windows/Fonts.
        play_args = seek_arg & length_arg & " -vf " & scale_filter & ",drawtext=text='%{pts\:hms}':fontfile='C\:/Windows/Fonts/arialn.ttf':fontsize=20:box=1:x=(w-tw)/2:y=h-(2*lh) " & Chr(34) & InputVideo & Chr(34)
        If show_cmd = 1 Then MessageBox.Show("ffplay.exe " & play_args, "ffplay Command Line")
        Pos_sichern()
        Form13.Show()
        Form13.Refresh()
        Play_it(play_args)
        ' Spins on the UI thread until ffplay exits, so the form does not respond while the
        ' preview runs.
        Do
        Loop While Not Fpl_proc.HasExited
        Fpl_proc.Close()
        ProcessId1 = 0
        Form13.Dispose()
        Button4.Show()
    End Sub
    Private Sub MaskedTextBox1_Textchanged(sender As Object, e As EventArgs) Handles MaskedTextBox1.TextChanged
        ' Only edits made while [switch] is 1 clear results; writes from Key_frames_check run with
        ' 2 and keep them.
        If [switch] = 1 Then Kf_hide()
    End Sub
    Private Sub MaskedTextBox2_Textchanged(sender As Object, e As EventArgs) Handles MaskedTextBox2.TextChanged
        If [switch] = 1 Then Kf_hide()
    End Sub
    ''' <summary>
    ''' On a refused time the buttons come back for another try; otherwise the keyframe search runs
    ''' and shows Button2 through Kf_show when a keyframe was found.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click 'insert time manual and time check 1
        Button2.Hide()
        Button3.Hide()
        Button4.Hide()
        Times_check()
        If [switch] = 0 Then
            [switch] = 1
            Button3.Show()
            Button4.Show()
            MaskedTextBox1.Select()
        Else
            Key_frames_check()
        End If
    End Sub
    ''' <summary>
    ''' A change of the end-search choice voids the last check, so cutting and preview wait for
    ''' Button3 again.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Button2.Hide()
        Button4.Hide()
    End Sub

    Private Async Sub Button2_ClickAsync(sender As Object, e As EventArgs) Handles Button2.Click 'cutting
        Dim cut_ms As Double
        Dim lb1 As Integer
        Dim err_reader As StreamReader
        Button3.Hide()
        Button6.Hide()
        If Not (IsNothing(video_offset) Or Val(video_offset) = 0) Then
            offset = " -itsoffset " & Replace(Val(video_offset).ToString, ",", ".")
        End If
        offset = ""
        ' One frame interval is taken off the length: at 25 fps a 10.000 s range becomes 9.96.
        dur_sec = (Val(dur_sec) - frame_diff).ToString.Replace(",", ".")
        ' -ss before -i seeks in the input, -map 0 keeps every stream, -map_metadata -1 drops the
        ' source metadata and -c copy copies streams without encoding, which is why the times were
        ' moved onto keyframes first.
        Dim cut_args = "-y" & " -ss " & sta_sec & " -t " & dur_sec & " -i " & Chr(34) & InputVideo & Chr(34) & " -map 0 -map_metadata -1 -c copy " & writing_app
        cut_ms = Val(dur_sec) * 1000
        Ffm_proc.StartInfo.Arguments = cut_args
        saveas = Chr(34) & output1 & Chr(34)
        cut_args = cut_args & saveas
        If show_cmd = 1 Then MessageBox.Show("ffmpeg.exe " & cut_args, "ffmpeg Command Line")
        Kf_hide()
        Button2.Hide()
        Button7.Show()
        Label4.Text = ""
        Label4.Show()
        Label9.Show()
        ProgressBar1.Show()
        Ffm_proc.StartInfo.Arguments = cut_args
        Ffm_proc.Start()
        ProcessId = Ffm_proc.Id
        Do
            err_reader = Ffm_proc.StandardError
            ' Awaiting each stderr line keeps the form responsive, so Button7 can be clicked
            ' during the cut.
            Dim err_line As String = Await err_reader.ReadLineAsync()
            Label9.Text = String.Format("{0, -15}{1}", "FFmpeg:", err_line)
            ' InStr is 1-based, so lb1 + 4 as a 0-based index points just past "time="; the next
            ' 11 characters are read as a time such as "00:00:05.00".
            lb1 = InStr(1, err_line, "time=")
            If aborted <> 1 Then
                Try
                    If lb1 > 0 Then
                        time1 = TimeSpan.Parse(err_line.Substring(lb1 + 4, 11)).TotalMilliseconds
                        ' Percent of the expected length, clamped to 0 to 100: 5000 ms of 9960 ms
                        ' gives 50; lines whose time text does not parse are ignored by the empty
                        ' Catch.
                        per_cent = Math.Min(Math.Max(Math.Round((time1 / cut_ms) * 100), 0), 100)
                        ProgressBar1.Value = per_cent
                        Label4.Text = per_cent & "%"
                    End If
                Catch ex As Exception
                End Try
            Else
                Exit Do
            End If
        Loop While Not Ffm_proc.HasExited
        err_reader.Close()
        Ffm_proc.Close()
        ' The bar is set to 100% whether ffmpeg finished or the loop left on abort; P_closed then
        ' reports the result and returns to Form1.
        ProgressBar1.Value = 100
        Label4.Text = "100%"
        Button6.Show()
        P_closed()
    End Sub
End Class
End Namespace
