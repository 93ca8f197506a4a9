''' <summary>
''' Form6's option dialogs, each opened from its place on Form6 as a user opens it: deinterlace,
''' burn-in subtitles, HDR10 analysis, time lapse, MPEG-2 matrix and profile level.
''' </summary>
Public Class EncodeDialogTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ' With_dialogs resets the handler only after its wait returns. It is reset here too,
        ' before the forms close, in case a test stopped inside it.
        Ui.Dialogs = Nothing
        Ui.Run(Sub() Dispose_open_forms(""))
    End Sub

    ''' <summary>Does act on the UI thread while d answers the dialogs, until done holds.</summary>
    Private Shared Sub With_dialogs(d As Action(Of Form), act As Action, done As Func(Of Boolean))
        ' The handler is in place before the act is posted, so any dialog the act opens meets it.
        ' It is reset once done holds, so no later dialog is answered by it.
        Ui.Dialogs = d
        Ui.Post(act)
        Ui.WaitFor(done)
        Ui.Dialogs = Nothing
    End Sub

    Private Shared Function Clip(name As String, Optional args As String = "") As String
        ' Extra arguments go between the test source and the codec, so they can add inputs or
        ' options such as a subtitle stream.
        Return Ui.Make_clip(name, "-f lavfi -i testsrc=size=160x120:rate=25:duration=2 " & args & " -c:v mpeg4")
    End Function

    Private Shared Function Srt() As String
        Dim s As String = Path.Combine(Ui.Work, "burn.srt")
        ' One cue from 0 to 2 s, covering the whole 2 s clip.
        File.WriteAllText(s, "1" & vbLf & "00:00:00,000 --> 00:00:02,000" & vbLf & "Burnt in" & vbLf)
        Return s
    End Function

    <Fact>
    Public Sub Deinterlace_uses_the_chosen_filter()
        ' setfield=tff with the interlaced flags gives an MPEG-2 source marked as interlaced, top
        ' field first.
        Dim f = EncodeTests.Open_form6(Ui.Make_clip("dlg_int.mkv", "-f lavfi -i testsrc=size=160x120:rate=25:duration=2 -vf setfield=tff -flags +ildct+ilme -c:v mpeg2video"))
        With_dialogs(Sub(d)
                         If TypeOf d Is Deint_sel Then
                             ' yadif mode 1 outputs a frame for each field, which doubles 25 fps
                             ' to 50.
                             DirectCast(d, Deint_sel).DomainUpDown1.SelectedItem = "yadif"
                             DirectCast(d, Deint_sel).NumericUpDown1.Value = 1
                             DirectCast(d, Deint_sel).Button3.PerformClick()
                         End If
                     End Sub, Sub() f.CheckBox9.Checked = True, Function() f.deint_options <> "" AndAlso f.Enabled)
        ' yadif mode 1 sends one frame per field: no fps filter follows, and the fade out of the
        ' last second starts at the frame of 1 s at that rate, 50.
        Ui.Run(Sub() f.NumericUpDown6.Value = 1)
        Assert.Contains(" -vf yadif=1:-1:0,fade=t=out:s=50:d=1 ", EncodeTests.Command_line(f))
        ' The output is h264 at 160x120 and 50/1, the doubled rate.
        Assert.Equal({"h264", "160", "120", "50/1"}, EncodeTests.Probe(EncodeTests.Encode(f)).Take(4))
    End Sub

    <Fact>
    Public Sub Dropped_srt_file_is_burnt_in()
        Dim f = EncodeTests.Open_form6(Clip("dlg_nosub.mkv"))
        ' burn.srt is written. burn.txt is named in the drop but never created.
        Dim srt_file As String = Srt()
        Dim dropped As Boolean = False
        ' Dropped with a file of a kind not admitted after it: refused, that one leaves the srt chosen.
        With_dialogs(Sub(d)
                         ' Once "Wrong Subtitle file." has been shown, the dialog whose Button3
                         ' reads OK is confirmed, which keeps the srt.
                         If TypeOf d Is Sel_sub_s AndAlso DirectCast(d, Sel_sub_s).Button3.Text = "OK" AndAlso Ui.Messages.Any(Function(m) m.StartsWith("Wrong Subtitle file.")) Then
                             DirectCast(d, Sel_sub_s).Button3.PerformClick()
                         ElseIf TypeOf d Is Sel_sub_s AndAlso Not dropped Then
                             ' The flag lets the drop happen only once. BeginInvoke makes the
                             ' handler call run after this answer returns.
                             dropped = True
                             Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, {srt_file, Path.Combine(Ui.Work, "burn.txt")}), 0, 0, 0, DragDropEffects.All, DragDropEffects.All)
                             d.BeginInvoke(Sub() GetType(Sel_sub_s).GetMethod("ThisForm_DragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {d, drop}))
                         End If
                     End Sub, Sub() f.CheckBox2.Checked = True, Function() f.Label36.Visible AndAlso f.Enabled)
        Assert.Equal("E?0?T?Y?0", f.hard_ST_info)
        ' With nothing changed in the dialog, the style is MarginV=20 and FontSize=18, after the
        ' fps filter.
        Assert.Contains(" -vf fps=fps=25/1,subtitles=""" & srt_file & """:force_style='MarginV=20,FontSize=18' ", EncodeTests.Command_line(f))
        Assert.Equal("h264", EncodeTests.Probe(EncodeTests.Encode(f))(0))
    End Sub

    ''' <summary>ffprobe's values of the entries of the first video stream, as csv.</summary>
    Private Shared Function Probe_v(file As String, entries As String) As String
        ' Backslashes become forward slashes in the path. With csv=p=0 the values come back joined
        ' by commas, as in "yuv420p10le,smpte2084".
        Dim p = Process.Start(New ProcessStartInfo("ffprobe", "-v error -select_streams v:0 -show_entries stream=" & entries & " -of csv=p=0 """ & file.Replace("\", "/") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Return p.StandardOutput.ReadToEnd().Trim()
    End Function

    <Fact>
    Public Sub Time_lapse_burn_in_style_level_and_mpeg2_matrix_reach_the_command()
        ' The clip carries burn.srt as its subtitle stream 0, so the burn-in reads from the source
        ' itself with si=0.
        Dim f = EncodeTests.Open_form6(Clip("dlg_opts.mkv", "-i """ & Srt() & """ -c:s srt"))
        With_dialogs(Sub(d)
                         If TypeOf d Is Time_lapse Then
                             ' A factor of 2 halves the timestamps, giving setpts=PTS/2, and the 2
                             ' s clip becomes 1 s, as Label44 shows.
                             DirectCast(d, Time_lapse).NumericUpDown1.Value = 2
                             DirectCast(d, Time_lapse).Button1.PerformClick()
                         End If
                     End Sub, Sub() f.CheckBox8.Checked = True, Function() f.Label44.Visible AndAlso f.Enabled)
        With_dialogs(Sub(d)
                         If TypeOf d Is Sel_sub_s Then
                             ' Margin 100 and size 24 go into force_style. A 2 in NumericUpDown4
                             ' goes with BorderStyle=3 and the OutlineColour in the command.
                             DirectCast(d, Sel_sub_s).NumericUpDown2.Value = 100
                             DirectCast(d, Sel_sub_s).NumericUpDown3.Value = 24
                             DirectCast(d, Sel_sub_s).NumericUpDown4.Value = 2
                             DirectCast(d, Sel_sub_s).Button3.PerformClick()
                         End If
                     End Sub, Sub() f.CheckBox2.Checked = True, Function() f.Label36.Visible AndAlso f.Enabled)
        With_dialogs(Sub(d)
                         If TypeOf d Is Add_pfl_set Then
                             ' Choosing profile high opens Add_pfl_set, and its 4.1 becomes -level
                             ' 4.1.
                             DirectCast(d, Add_pfl_set).DomainUpDown1.SelectedItem = "4.1"
                             DirectCast(d, Add_pfl_set).Button1.PerformClick()
                         End If
                     End Sub, Sub() f.DomainUpDown6.SelectedItem = "high", Function() f.Label27.Visible AndAlso f.Enabled)
        ' A pad width without a height pads nothing.
        Ui.Run(Sub() f.TextBox10.Text = "800")
        Assert.Equal({"New duration: 00:00:01.000", "Level 4.1"}, Ui.Get(Function() {f.Label44.Text, f.Label27.Text}))
        Dim cmd As String = EncodeTests.Command_line(f)
        Assert.Contains(" -vf setpts=PTS/2,fps=fps=25/1,subtitles=""" & InputVideo & """:si=0:force_style='MarginV=100,FontSize=24,BorderStyle=3,OutlineColour=&H80000000' ", cmd)
        Assert.Contains("-c:v libx264 -preset medium -profile:v high -level 4.1 ", cmd)
        Ui.Run(Sub()
                   f.DomainUpDown1.SelectedItem = "mpeg 1/2"
                   ' RadioButton16 is checked first, so RadioButton17 goes from unchecked to
                   ' checked when the matrix dialog is opened.
                   f.RadioButton16.Checked = True
               End Sub)
        With_dialogs(Sub(d)
                         If TypeOf d Is Mpeg2_mx Then
                             DirectCast(d, Mpeg2_mx).DomainUpDown1.SelectedItem = "FOX Home Entertainment"
                             DirectCast(d, Mpeg2_mx).Button3.PerformClick()
                         End If
                     End Sub, Sub() f.RadioButton17.Checked = True, Function() f.inter_mx <> "" AndAlso f.Enabled)
        cmd = EncodeTests.Command_line(f)
        ' The chosen matrices are written into the command as comma lists of two-digit values.
        Assert.Contains(" -intra_matrix 08,08,09,11,13,13,14,17,08,08,11,12,13,14,17,18,09,11,13,13,14,17,17,16,", cmd)
        Assert.Contains(" -inter_matrix 08,08,08,09,09,09,09,10,", cmd)
        ' Back on x264, the encode gives h264 at 25/1 and the halved duration near 1 s. Its level
        ' is 41, ffprobe's form of 4.1 as the level times ten.
        Ui.Run(Sub() f.DomainUpDown1.SelectedItem = "x264 (avc)")
        Dim out As String = EncodeTests.Encode(f)
        Dim p() As String = EncodeTests.Probe(out)
        Assert.Equal({"h264", "160", "120", "25/1"}, p.Take(4))
        Assert.InRange(Val(p(4)), 0.9, 1.1)
        Assert.Equal("41", Probe_v(out, "level"))
    End Sub

    <Fact>
    Public Sub A_mouse_click_on_the_profile_arrow_is_one_step_and_one_level_dialog()
        Dim f = EncodeTests.Open_form6(Clip("dlg_mouse.mkv"))
        Dim shown As Integer = 0
        Ui.Dialogs = Sub(d)
                         ' Only a visible level dialog is counted and answered.
                         If TypeOf d Is Add_pfl_set AndAlso d.Visible Then
                             shown += 1
                             DirectCast(d, Add_pfl_set).DomainUpDown1.SelectedItem = "4.1"
                             DirectCast(d, Add_pfl_set).Button1.PerformClick()
                         End If
                     End Sub
        ' xdotool clicks the down arrow through the X server, as the mouse does, then moves over it.
        Dim pt = Ui.Get(Function() f.DomainUpDown6.PointToScreen(New Drawing.Point(f.DomainUpDown6.Width - 12, f.DomainUpDown6.Height * 3 \ 4)))
        For n = 1 To 2
            Process.Start(New ProcessStartInfo("xdotool", "mousemove " & pt.X & " " & pt.Y & " click 1") With {.UseShellExecute = False}).WaitForExit()
            ' Each click must open exactly one dialog before the next step.
            Ui.WaitFor(Function() shown = n AndAlso f.Enabled)
            ' The pointer moves one pixel off and back with pauses, so hovering after the dialog
            ' must not step the profile again.
            Process.Start(New ProcessStartInfo("xdotool", "sleep 0.3 mousemove_relative 0 1 sleep 0.3 mousemove_relative 0 -1 sleep 0.3") With {.UseShellExecute = False}).WaitForExit()
            Ui.WaitFor(Function() True)
            ' Each click steps one item: baseline after the first and main after the second.
            Assert.Equal({"baseline", "main"}(n - 1), Ui.Get(Function() f.DomainUpDown6.SelectedItem))
        Next
        Assert.Equal(2, shown)
        Assert.Contains("-profile:v main -level 4.1 ", EncodeTests.Command_line(f))
    End Sub

    <Fact>
    Public Sub HDR_choices_give_the_transfer_they_name()
        ' The master-display values are kept in one constant, so the expected command can contain
        ' them verbatim.
        Const md As String = "G(13250,34500)B(7500,3000)R(34000,16000)WP(15635,16450)L(10000000,50)"
        Const x265 As String = "-f lavfi -i testsrc=size=160x120:rate=25:duration=1 -pix_fmt yuv420p10le -c:v libx265 -color_primaries bt2020 -colorspace bt2020nc -x265-params log-level=error"
        ' Three sources: HDR10 with the PQ transfer and its metadata, HLG, and an 8-bit SDR clip
        ' from Clip.
        Dim hdr10 As String = Ui.Make_clip("dlg_hdr.mkv", x265 & ":hdr10=1:master-display=" & md & ":max-cll=1000,400 -color_trc smpte2084")
        Dim hlg As String = Ui.Make_clip("dlg_hlg.mkv", x265 & " -color_trc arib-std-b67")
        Dim sdr As String = Clip("dlg_sdr.mkv")
        ' Source, HDR_set0's choice (1 keep HDR10, 3 HDR10 to SDR, ... 8 SDR to HLG), and the
        ' pix_fmt and transfer of the output.
        For Each c In {(hdr10, 1, "yuv420p10le,smpte2084"), (hdr10, 3, "yuv420p,bt709"), (hdr10, 5, "yuv420p10le,arib-std-b67"),
                       (hlg, 4, "yuv420p,bt709"), (hlg, 6, "yuv420p10le,smpte2084"), (sdr, 7, "yuv420p10le,smpte2084"), (sdr, 8, "yuv420p10le,arib-std-b67")}
            Dim f = EncodeTests.Open_form6(c.Item1)
            Ui.Run(Sub()
                       f.DomainUpDown1.SelectedItem = "x265 (hevc)"
                       ' The ultrafast preset applies to each of the seven x265 encodes in the
                       ' loop.
                       f.DomainUpDown2.SelectedItem = "ultrafast"
                   End Sub)
            With_dialogs(Sub(d)
                             If TypeOf d Is HDR_set0 Then
                                 ' The analysis enables only the choices the source's transfer allows.
                                 Dim rb = DirectCast(d.Controls("RadioButton" & c.Item2), RadioButton)
                                 ' A choice stays unchecked when the analysis has left it
                                 ' disabled.
                                 rb.Checked = rb.Enabled
                                 DirectCast(d, HDR_set0).Button1.PerformClick()
                             End If
                             ' HDR_set2, which follows the choice, is closed with Button3, and the
                             ' wait also needs it gone.
                             If TypeOf d Is HDR_set2 Then DirectCast(d, HDR_set2).Button3.PerformClick()
                         End Sub, Sub() f.Button9.PerformClick(), Function() f.Label64.Visible AndAlso f.Enabled AndAlso Not Application.OpenForms.OfType(Of HDR_set2).Any())
            ' Only keeping HDR10 must carry the source's primaries, transfer, matrix, master
            ' display and light levels into -x265-params.
            If c.Item2 = 1 Then Assert.Contains("-c:v libx265 -x265-params hdr10-opt=1:repeat-headers=1:colorprim=bt2020:transfer=smpte2084:colormatrix=bt2020nc:hdr10=1:master-display=" & md & ":max-cll=1000,400 -pix_fmt yuv420p10le ", EncodeTests.Command_line(f))
            ' Conversion to SDR gives 8-bit bt709, and the HDR choices give 10-bit with the PQ or
            ' HLG transfer.
            Assert.Equal(c.Item3, Probe_v(EncodeTests.Encode(f), "pix_fmt,color_transfer"))
        Next
    End Sub
End Class
