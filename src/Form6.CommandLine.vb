' Builds the ffmpeg video-encoding arguments for Form6 from the form's controls and shared fields,
' and opens a script source in external tools. Prepare_commandline puts together a comma-joined
' filter chain in video_filter: deinterlace, time-lapse speed, fps, crop, fades, scale, pad, HDR,
' LUT or pixel format, and burned-in subtitles. It then picks the encoder, rate control and output
' extension for the chosen codec, and leaves the full argument string in zeile and a status text
' in Label17. Button3 and Button5 pass source to a Notepad or Virtualdub process. Virtualdub_check
' resolves the executable before Button5 launches it, and Temp_file_delete removes leftover index
' and script files.
Namespace clever_FFmpeg_GUI
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hands source to the Notepad process. When test_active is nonzero after Notepad_check,
    ''' nothing is started.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim test_active As Integer = 0
        Notepad_check(test_active)
        If test_active <> 0 Then
            Exit Sub
        End If
        ' The quotes keep a path that contains spaces together as a single argument.
        zeile = Chr(34) + source + Chr(34)
        Ntp_proc.StartInfo.Arguments = zeile
        Ntp_proc.Start()
        ' ProcessId1 records the running editor. If the process has already exited right after
        ' Start, its handle is closed and the ID is reset to 0, so no stale ID stays behind.
        ProcessId1 = Ntp_proc.Id
        If Ntp_proc.HasExited Then
            Ntp_proc.Close()
            ProcessId1 = 0
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for Virtualdub. virtual_dub is reset to 0 first because Virtualdub_check only
    ''' ever sets it to 1, so a leftover 1 from a cancelled prompt would block every later click.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        virtual_dub = 0
        Call Virtualdub_check()
        If virtual_dub <> 0 Then Exit Sub
        zeile = Chr(34) + source + Chr(34)
        Vtd_proc.StartInfo.Arguments = zeile
        Vtd_proc.Start()
        ProcessId3 = Vtd_proc.Id
        If Vtd_proc.HasExited Then
            Vtd_proc.Close()
            ProcessId3 = 0
        End If
    End Sub

    ''' <summary>
    ''' Uses the saved Virtualdub path when there is one. Otherwise it asks for the executable and
    ''' saves the choice in the settings, so the prompt appears only once. Cancelling sets
    ''' virtual_dub to 1, which Button5_Click checks before starting the process.
    ''' </summary>
    Private Sub Virtualdub_check()
        If My.Settings.virtualdub_file = "" Then
            MessageBox.Show("To test the script " + Chr(13) + Chr(10) + "you need Virtualdub2 (recommed)." + Chr(13) + Chr(10) + Chr(13) + Chr(10) + "Search in the following browser dialog for Virtualdub.exe " + Chr(13) + Chr(10) + "or Virtualdub64.exe.", "Virtualdub2 missing.")
            Dim Virtualdub_select As New OpenFileDialog With {.Title = "Browse for Virtualdub.exe", .FileName = "Virtualdub.exe"}
            If Virtualdub_select.ShowDialog() = DialogResult.OK Then
                My.Settings.virtualdub_file = Virtualdub_select.FileName
                My.Settings.Save()
                Vtd_proc.StartInfo.FileName = Virtualdub_select.FileName
            Else
                MessageBox.Show("Virtualdub2 is required " + Chr(13) + Chr(10) + "to test the script.", "Virtualdub2 missing.")
                virtual_dub = 1
            End If
        Else
            Vtd_proc.StartInfo.FileName = My.Settings.virtualdub_file
        End If
    End Sub

    ''' <summary>
    ''' The index file name is the input's full file name plus ".lwi", so "clip.mp4" gives
    ''' "clip.mp4.lwi". Any exception from the checks or deletes is caught and dropped, so the
    ''' caller continues either way.
    ''' </summary>
    Private Sub Temp_file_delete()
        Try
            Dim temp_file As String = InputVideo + ".lwi"
            If IO.File.Exists(temp_file) Then
                IO.File.Delete(temp_file)
            End If
            temp_file = IO.Path.Combine(target_folder, "My_Movie.avs")
            If IO.File.Exists(temp_file) Then
                IO.File.Delete(temp_file)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Filter segments are appended in the order ffmpeg applies them, and each one ends with a
    ''' comma that is trimmed before the -vf option is built. The codec branch can change preset,
    ''' crf, enc and out_ext, all of which the command line below depends on.
    ''' </summary>
    Private Sub Prepare_commandline()
        Dim pad_x As Integer, pad_y As Integer
        Dim fi_val As Integer = 0, deint_cond As String
        ' These are shared fields, so they are cleared here to keep segments from an earlier call
        ' out of this command.
        video_filter = ""
        offset = ""
        hw_accel = ""
        ' With scan_type 1 and CheckBox1 off, DNxHD and DNxHR force CheckBox9 on, so those codecs
        ' always get the deinterlace filter in this case.
        If scan_type = 1 And CheckBox1.Checked = False Then
            If DomainUpDown1.SelectedItem = "DNxHD" Or DomainUpDown1.SelectedItem = "DNxHR" Then CheckBox9.Checked = True
            If CheckBox9.Checked Then
                video_filter += deint_options + ","
                ' The 7th character of deint_options decides whether fi_val is set. deint_options
                ' must be at least 7 characters long. When fi_val is 1, no fps filter is added
                ' below and fps becomes the field rate the filter sends, twice the source's.
                deint_cond = deint_options.Substring(6, 1)
                If deint_cond = "1" Or deint_cond = "3" Then fi_val = 1
            End If
        End If
        ' Fps_control is called before fps and fps1 are read below.
        Fps_control()
        ' Time lapse: the picture is sped up before the fps filter drops the frames in between.
        If tl_speed <> 1 Then video_filter += "setpts=PTS/" + tl_speed.ToString.Replace(",", ".") + ","
        ' The fps filter is added only when fps1 is empty. With CheckBox1 on, the chain is
        ' fieldmatch, then yadif for frames that are still combed, then decimate, with output
        ' fixed at 24000/1001.
        If fps1 = "" Then
            If CheckBox1.Checked Then
                video_filter += "fieldmatch,"
                video_filter += "yadif=0:auto:all,"
                video_filter += "decimate,"
                video_filter += "fps=fps=24000/1001,"
            Else
                If fi_val = 0 Then
                    video_filter += "fps=fps=" + fps + ","
                Else
                    ' The frame rate becomes the doubled field rate of the source: s_fps
                    ' "30000/1001" gives fps "60000/1001". An empty s_fps leaves fps empty.
                    fps = If(s_fps = "", "", (Val(s_fps.Split("/")(0)) * 2).ToString + "/" + s_fps.Split("/")(1))
                End If

            End If
        End If
        ' Width and height come from TextBox8 and TextBox9. The x and y offsets are added only
        ' when their sum is positive, and any non-positive offset is written as 0. For example,
        ' 1920, 800, 0 and 140 give "crop=1920:800:0:140".
        Dim crop_string As String = ""
        If TextBox8.Text <> "" And TextBox9.Text <> "" Then
            crop_string = TextBox8.Text + ":" + TextBox9.Text
            If Val(TextBox1.Text) + Val(TextBox2.Text) > 0 Then
                If Val(TextBox1.Text) > 0 Then
                    crop_string += ":" + TextBox1.Text
                Else
                    crop_string += ":" + "0"
                End If
                If Val(TextBox2.Text) > 0 Then
                    crop_string += ":" + TextBox2.Text
                Else
                    crop_string += ":" + "0"
                End If
            End If
            video_filter += "crop=" + crop_string + ","
        End If
        Dim fade_div() As String
        Dim fad_t As Double
        Dim fps_rate As Double
        ' Fade-in starts at NumericUpDown4 seconds and lasts NumericUpDown5 seconds.
        If NumericUpDown4.Value > 0 Or NumericUpDown5.Value > 0 Then
            video_filter += "fade=t=in:st=" + NumericUpDown4.Value.ToString + ":d=" + NumericUpDown5.Value.ToString + ","
        End If
        ' The fade-out start is given as a frame number: starttime in seconds times the frame rate
        ' parsed from fps. For example, fps "25/1" with starttime 90 gives s=2250. fps must be in
        ' "num/den" form here.
        If Not NumericUpDown3.Value = 0 Or Not NumericUpDown6.Value = 0 Then
            fade_div = fps.Split("/")
            fps_rate = Val(fade_div(0)) / Val(fade_div(1))
            fad_t = Int(Val(starttime) * fps_rate)
            video_filter += "fade=t=out:s=" + fad_t.ToString + ":d=" + NumericUpDown6.Value.ToString() + ","
        End If
        ' Scale and pad are added only when source is empty. Scaling happens when the target size
        ' from TextBox4 and TextBox6 differs from the crop size, or from the source size when
        ' there is no crop. When source is set, Button3 and Button5 are hidden instead.
        If source = "" Then
            If TextBox8.Text <> "" And TextBox9.Text <> "" Then
                If TextBox4.Text <> TextBox8.Text Or TextBox6.Text <> TextBox9.Text Then
                    video_filter += "scale=" + TextBox4.Text + ":" + TextBox6.Text + ","
                End If
            Else
                If TextBox4.Text <> source_w Or TextBox6.Text <> source_h Then
                    video_filter += "scale=" + TextBox4.Text + ":" + TextBox6.Text + ","
                End If
            End If

            If TextBox10.Text <> "" And TextBox11.Text <> "" Then
                ' Each pad offset is half the size difference, rounded down to an even number. For
                ' example, a pad width of 1920 over 1430 gives Int(490/4)*2 = 244.
                pad_x = Int((TextBox10.Text - TextBox4.Text) / 4) * 2
                pad_y = Int((TextBox11.Text - TextBox6.Text) / 4) * 2
                video_filter += "pad=" + TextBox10.Text + ":" + TextBox11.Text + ":" + pad_x.ToString + ":" + pad_y.ToString + ","
            End If
        Else
            Button3.Hide()
            Button5.Hide()
        End If
        video_filter += hdr_filter
        ' Clearing bitdepth here keeps any pixel-format option out of the command line.
        If DomainUpDown10.SelectedItem = "Not changed" Then bitdepth = Nothing
        Dim filename As String = InputVideo
        ' filename defaults to InputVideo. When source is set, it replaces filename and its name
        ' is shown in Label20.
        If source IsNot "" Then
            filename = source
            Label20.Text = String.Format("{0, -15}{1}", "Source file:", IO.Path.GetFileName(filename))
        End If
        ' Each branch sets proc_video_codec, crf (rate control), enc (encoder and its options) and
        ' out_ext. The mpeg 1/2 branch overwrites preset, while x264 and x265 append the profile
        ' to it.
        Select Case DomainUpDown1.SelectedItem
            Case "av1"
                proc_video_codec = "av1"
                ' The three av1 modes are constant quality with -b:v 0, CRF capped at the
                ' TextBox14 bitrate, and bitrate only.
                If RadioButton20.Checked Then crf = "-crf " + NumericUpDown2.Value.ToString + " -b:v 0 "
                If RadioButton10.Checked Then crf = "-crf " + NumericUpDown2.Value.ToString + " -b:v " + TextBox14.Text + "k "
                If RadioButton23.Checked Then crf = "-b:v " + TextBox14.Text + "k "
                Select Case DomainUpDown7.SelectedItem
                    Case "AV1"
                        enc = "-c:v libaom-av1 "
                    Case "SVT-AV1"
                        enc = "-c:v libsvtav1 "
                    Case "rav1e"
                        enc = "-c:v librav1e "
                End Select
                out_ext = ".mov"
            Case "divx"
                proc_video_codec = "mpeg4"
                crf = "-q:v " + NumericUpDown7.Value.ToString + " "
                enc = "-c:v libxvid -vtag divx "
                out_ext = ".avi"
            Case "DNxHD"
                proc_video_codec = "dnxhd"
                crf = ""
                enc = "-c:v dnxhd -b:v " & DomainUpDown8.SelectedItem & "M "
                out_ext = ".mxf"
            Case "DNxHR"
                proc_video_codec = "dnxhd"
                crf = ""
                enc = "-c:v dnxhd "
                out_ext = ".mxf"
            Case "ffv1"
                Dim enc_options As String
                proc_video_codec = "ffv1"
                crf = ""
                ' Level 1 uses only coder, context and GOP size. Any other value switches to level
                ' 3 and adds threads, slices and slice CRC.
                enc_options = "-coder " + NumericUpDown10.Value.ToString + " -context " + NumericUpDown11.Value.ToString + " -g " + NumericUpDown12.Value.ToString + " "
                If NumericUpDown13.Value = 1 Then
                    enc_options = "-level 1 " + enc_options
                Else
                    enc_options = "-level " + "3 " + enc_options + "-threads " + NumericUpDown14.Value.ToString + " -slices "
                    enc_options = enc_options & DomainUpDown12.SelectedItem & " -slicecrc " & NumericUpDown16.Value & " "
                End If
                enc = "-c:v ffv1 " + enc_options
                out_ext = ".avi"
            Case "mpeg 1/2"
                Dim gop As Integer
                If RadioButton17.Checked Then
                    proc_video_codec = "mpeg2video"
                    enc = "-c:v mpeg2video "
                    out_ext = ".m2v"
                Else
                    proc_video_codec = "mpeg1video"
                    enc = "-c:v mpeg1video "
                    out_ext = ".mpv"
                End If
                ' The GOP is 15 frames at 25, 30 or 50 fps and 18 otherwise. TextBox3 must hold a
                ' whole number for CInt.
                If CInt(TextBox3.Text) = 25 Or CInt(TextBox3.Text) = 30 Or CInt(TextBox3.Text) = 50 Then
                    gop = 15
                Else
                    gop = 18
                End If
                ' RadioButton5 takes the bitrate from DVD_BR, and otherwise from TextBox7. preset
                ' is then replaced with fixed buffer, maxrate and B-frame settings, and MPEG-2
                ' also gets the custom matrices.
                If RadioButton5.Checked Then
                    crf = " -b:v " + DVD_BR + "k "
                Else
                    crf = " -b:v " + TextBox7.Text + "k "
                End If
                preset = " -bufsize 1835k -maxrate 8000k -g " + gop.ToString + " -bf 2 -b_strategy 1 "
                If RadioButton17.Checked Then preset += intra_mx + inter_mx + " "
            Case "Theora"
                proc_video_codec = "theora"
                crf = "-q:v " + NumericUpDown7.Value.ToString + " "
                enc = "-c:v libtheora "
                out_ext = ".mkv"
            Case "vp8"
                proc_video_codec = "vp8"
                ' The three vp8 modes are pure bitrate, CRF with a bitrate cap, and constant
                ' bitrate with equal min and max rates.
                If RadioButton8.Checked Then
                    enc = "-c:v libvpx -b:v " + TextBox13.Text + "k "
                    crf = ""
                End If
                If RadioButton7.Checked Then
                    enc = "-c:v libvpx "
                    crf = "-crf " + NumericUpDown9.Value.ToString + " -b:v " + TextBox13.Text + "k "
                End If
                If RadioButton6.Checked Then
                    enc = "-c:v libvpx "
                    crf = "-b:v " + TextBox13.Text + "k -minrate " + TextBox13.Text + "k -maxrate " + TextBox13.Text + "k "
                End If
                out_ext = ".webm"
            Case "vp9"
                proc_video_codec = "vp9"
                If RadioButton1.Checked Then
                    enc = "-c:v libvpx-vp9 -b:v 0 "
                    crf = "-crf " + NumericUpDown8.Value.ToString + " "
                End If
                If RadioButton2.Checked Then
                    enc = "-c:v libvpx-vp9 "
                    crf = "-crf " + NumericUpDown8.Value.ToString + " -b:v " + TextBox12.Text + "k "
                End If
                If RadioButton3.Checked Then
                    enc = "-c:v libvpx-vp9 "
                    crf = "-minrate " + TextBox12.Text + "k -maxrate " + TextBox12.Text + "k -b:v " + TextBox12.Text + "k "
                End If
                ' The DomainUpDown4 index picks the libvpx-vp9 deadline: 0 good, 1 best, 2
                ' realtime.
                Select Case DomainUpDown4.SelectedIndex
                    Case 0
                        enc += "-deadline good "
                    Case 1
                        enc += "-deadline best "
                    Case 2
                        enc += "-deadline realtime "
                End Select
                out_ext = ".webm"
            Case "x264 (avc)"
                proc_video_codec = "h264"
                crf = "-crf " + NumericUpDown1.Value.ToString + " "
                enc = "-c:v libx264 "
                preset += profile
                ' The level chosen with the profile (Add_pfl_set); "auto" gives none.
                If profile <> "" And Val(level_tier) > 0 Then preset += "-level " + level_tier.Split("?")(0) + " "
                out_ext = ".mkv"
            Case "x265 (hevc)"
                proc_video_codec = "hevc"
                ' A value of 0 selects x265 lossless mode rather than -crf 0.
                If NumericUpDown1.Value = 0 Then
                    crf = "-x265-params lossless=1 "
                Else
                    crf = "-crf " + NumericUpDown1.Value.ToString + " "
                End If
                enc = "-c:v libx265 "
                preset += profile
                out_ext = ".mkv"
                Button9.Hide()
            Case "xvid"
                proc_video_codec = "mpeg4"
                crf = "-q:v " + NumericUpDown7.Value.ToString + " "
                enc = "-c:v libxvid -vtag xvid "
                out_ext = ".avi"
            Case "wmv"
                If RadioButton14.Checked Then
                    enc = "-c:v wmv1 "
                    proc_video_codec = "wmv1"
                Else
                    enc = "-c:v wmv2 "
                    proc_video_codec = "wmv2"
                End If
                crf = "-q:v " + NumericUpDown7.Value.ToString + " "
                out_ext = ".wmv"
        End Select
        ' The LUT is applied in rgb24 and then converted back to YUV. "Not changed" follows
        ' source_bitdepth: 8 gives yuv420p and anything else gives yuv420p10le. Backslashes and
        ' colons in the path are escaped so the filter parser reads the quoted path as one value.
        ' colorspace and colorrange are cleared, so no colour tags are written after the LUT.
        If Not DomainUpDown1.SelectedItem = "DNxHR" Then
            If CheckBox6.Checked Then
                Dim lut_filter As String
                lut_filter = "lut3d=" + Chr(34) + selected_LUT + Chr(34)
                lut_filter = lut_filter.Replace("\", "/\")
                lut_filter = lut_filter.Replace(":", "\\:")
                video_filter += "format=rgb24,"
                video_filter += lut_filter + ","
                If DomainUpDown10.SelectedItem = "Not changed" Then
                    If source_bitdepth = 8 Then
                        video_filter += "format=yuv420p,"
                    Else
                        video_filter += "format=yuv420p10le,"
                    End If
                Else
                    If DomainUpDown10.SelectedItem = "8 Bits" Then video_filter += "format=yuv420p,"
                    If DomainUpDown10.SelectedItem = "10 Bits" Then video_filter += "format=yuv420p10le,"
                End If
                colorspace = ""
                colorrange = ""
            Else
                If Not DomainUpDown10.SelectedItem = "Not changed" Then
                    If DomainUpDown10.SelectedItem = "8 Bits" Then video_filter += "format=yuv420p,"
                    If DomainUpDown10.SelectedItem = "10 Bits" Then video_filter += "format=yuv420p10le,"
                End If
            End If
        Else
            ' For DNxHR the bit depth and colour options are dropped. An fps filter and DNx_scale
            ' are added when the chain lacks them. The pixel format follows the profile: HQX gives
            ' 10-bit 4:2:2, 444 gives 10-bit 4:4:4, and anything else gives 8-bit 4:2:2.
            bitdepth = ""
            colorspace = ""
            colorrange = ""
            If Not video_filter.Contains("fps=") Then
                If fps1 = "" Then video_filter += "fps=fps=" + fps + ","
            End If
            If Not video_filter.Contains("scale=") Then video_filter += DNx_scale + ","
            Select Case DomainUpDown8.SelectedItem
                Case "HQX"
                    video_filter += "format=yuv422p10le,"
                Case "444"
                    video_filter += "format=yuv444p10le,"
                Case Else
                    video_filter += "format=yuv422p,"
            End Select
        End If
        If CheckBox2.Checked Then
            ' hard_ST_info holds "?"-separated fields (Sel_sub_s). Field 0 is "E" for a separate
            ' subtitle file, field 1 is the stream number, and field 2 is "T" to draw with the
            ' subtitles filter. Any other value in field 2 overlays the subtitle stream instead.
            Dim st_info() As String = hard_ST_info.Split("?")
            ' Field 3 is "Y" where the style is chosen in Sel_sub_s: margin, font size and, from the
            ' background code of field 4, no box, a black box or a semitransparent black box.
            Dim st_style As String = ""
            ' Val(st_info(4)) indexes a three-element array, so field 4 must be 0, 1 or 2.
            If st_info(3) = "Y" Then st_style = ":force_style='MarginV=" + hard_ST_marginv + ",FontSize=" + hard_ST_fontsize + {"", ",BorderStyle=3", ",BorderStyle=3,OutlineColour=&H80000000"}(Val(st_info(4))) + "'"
            If st_info(0) = "E" Then
                If st_info(2) = "T" Then
                    ' The same escaping as the LUT path keeps drive colons and backslashes from
                    ' being read as filter separators.
                    hardsubtitle = hardsubtitle.Replace("\", "/\")
                    hardsubtitle = hardsubtitle.Replace(":", "\\:")
                    video_filter += "subtitles=" + Chr(34) + hardsubtitle + Chr(34) + st_style + ","
                Else
                    ' For overlay, Filter_complex runs first and the existing chain moves into
                    ' -filter_complex. Its trailing comma links it straight into overlay with the
                    ' subtitle file as input [1:s]. video_filter and stream_v are cleared because
                    ' -map [v] now selects the video.
                    Filter_complex()
                    additional += " -i " + Chr(34) + hardsubtitle + Chr(34) + " -filter_complex " + video_filter + "[1:s]overlay[v] -map [v] "
                    video_filter = ""
                    stream_v = ""
                End If
            Else
                If st_info(2) = "T" Then
                    hardsubtitle = filename
                    hardsubtitle = hardsubtitle.Replace("\", "/\")
                    hardsubtitle = hardsubtitle.Replace(":", "\\:")
                    ' si is counted among the subtitle streams, as Sel_sub_s gives it.
                    video_filter += "subtitles=" + Chr(34) + hardsubtitle + Chr(34) + ":si=" + st_info(1) + st_style + ","
                Else
                    Filter_complex()
                    ' Here the subtitle stream comes from the main input, addressed as [0:n] with
                    ' n taken from field 1.
                    additional += " -filter_complex " + video_filter + "[0:" + st_info(1) + "]overlay[v] -map [v] "
                    video_filter = ""
                    stream_v = ""
                End If
            End If
        End If
        ' Wraps the chain in -vf and drops the trailing comma: "yadif,fps=fps=25," becomes " -vf
        ' yadif,fps=fps=25". The " -vf " check stops a second prefix from being added.
        If video_filter <> "" And Not video_filter.Contains(" -vf ") Then
            video_filter = " -vf " + video_filter.Substring(0, video_filter.Length - 1)
        End If
        ' A nonzero video_offset becomes -itsoffset before the input, shifting its timestamps. A
        ' decimal comma is turned into a dot, so 0,5 becomes 0.5.
        If Not (IsNothing(video_offset) Or Val(video_offset) = 0) Then
            offset = " -itsoffset "
            offset += Replace((Val(video_offset)).ToString, ",", ".")
        End If
        ' Avisynth scripts get no filter chain, offset, fps1 or extra inputs. The method returns
        ' early, so Label17 gets no scan-type text.
        If IO.Path.GetExtension(filename) = ".avs" Then
            zeile = "-y -i " + Chr(34) + filename + Chr(34) + stream_v + enc + DNx_profile + bitdepth + preset + tune + crf + ar + colorspace + colorrange + "-an -sn -dn " + writing_app
            Label17.Text = "Avisynth Script Encoding ..."
            Exit Sub
        End If
        ' The first five characters of deint_options are shown as the deinterlacer's name in the
        ' status text.
        Dim prog_interl As String
        If CheckBox9.Checked Then
            prog_interl = "Deinterlaced by " + deint_options.Substring(0, 5) + ", "
        Else
            prog_interl = ""
        End If
        ' The interlaced output path. For the MPEG-2 encoder, the command is rebuilt with
        ' interlaced DCT and motion flags, -top 1 for TFF or 0 otherwise, and alternate scan.
        If scan_type = 1 And Not CheckBox9.Checked Then
            If CheckBox3.Checked Then
                Dim scan_order_number = 0
                If scan_order = "TFF" Then scan_order_number = 1
                zeile = "-y" + offset + " -fflags +genpts" + fps1 + " -i " + Chr(34) + filename + Chr(34) + video_filter + additional + stream_v + enc + DNx_profile + hdr_support + preset + tune + bitdepth + crf + ar + colorspace + colorrange + " -an -sn -dn " + writing_app
                If enc = "-c:v mpeg2video " Then
                    params = " -alternate_scan 1"
                    zeile = "-y" + offset + " -fflags +genpts -flags +ildct+ilme -top " + scan_order_number.ToString + fps1 + " -i " + Chr(34) + filename + Chr(34) + bitdepth + video_filter + additional + stream_v + enc + params + preset + tune + crf + ar + colorspace + colorrange + " -an -sn -dn " + writing_app
                    prog_interl = prog_interl + "Interlaced"
                End If
            Else
                zeile = "-y" + offset + " -fflags +genpts" + fps1 + " -i " + Chr(34) + filename + Chr(34) + video_filter + additional + stream_v + enc + DNx_profile + hdr_support + preset + tune + bitdepth + crf + ar + colorspace + colorrange + " -an -sn -dn " + writing_app
                ' This is a substring test on the literal, so the codec names "mpeg 1/2" and "vp8"
                ' report Progressive and all other codecs report Interlaced.
                If "mpeg 1/2.vp8".Contains(DomainUpDown1.SelectedItem) Then
                    prog_interl = prog_interl + "Progressive"
                Else
                    prog_interl = prog_interl + "Interlaced"
                End If
            End If
        Else
            prog_interl = prog_interl + "Progressive"
            ' When hdr_support is set, this command omits DNx_profile, colorspace and colorrange
            ' and puts hdr_support after enc.
            If hdr_support = "" Then
                zeile = "-y" + offset + " -fflags +genpts" + fps1 + " -i " + Chr(34) + filename + Chr(34) + video_filter + additional + stream_v + enc + DNx_profile + preset + tune + bitdepth + crf + ar + colorspace + colorrange + " -an -sn -dn " + writing_app
            Else
                zeile = "-y" + offset + " -fflags +genpts" + fps1 + " -i " + Chr(34) + filename + Chr(34) + video_filter + additional + stream_v + enc + hdr_support + preset + tune + bitdepth + crf + ar + " -an -sn -dn " + writing_app
            End If
        End If
        ' The status line adds a note when hard subtitles are burned in.
        If CheckBox2.Checked Then
            Label17.Text = prog_interl + " Encoding with hardcoded Subtitle ..."
        Else
            Label17.Text = prog_interl + " Encoding ..."
        End If
    End Sub


End Class
End Namespace
