''' <summary>
''' Form6's option dialogs, each opened from its place on Form6 as a user opens it: deinterlace,
''' burn-in subtitles, HDR10 analysis, time lapse, MPEG-2 matrix and profile level.
''' </summary>
Public Class EncodeDialogTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Dialogs = Nothing
        Ui.Run(Sub() Dispose_open_forms(""))
    End Sub

    ''' <summary>Does act on the UI thread while d answers the dialogs, until done holds.</summary>
    Private Shared Sub With_dialogs(d As Action(Of Form), act As Action, done As Func(Of Boolean))
        Ui.Dialogs = d
        Ui.Post(act)
        Ui.WaitFor(done)
        Ui.Dialogs = Nothing
    End Sub

    Private Shared Function Clip(name As String, Optional args As String = "") As String
        Return Ui.Make_clip(name, "-f lavfi -i testsrc=size=160x120:rate=25:duration=2 " & args & " -c:v mpeg4")
    End Function

    Private Shared Function Srt() As String
        Dim s As String = Path.Combine(Ui.Work, "burn.srt")
        File.WriteAllText(s, "1" & vbLf & "00:00:00,000 --> 00:00:02,000" & vbLf & "Burnt in" & vbLf)
        Return s
    End Function

    <Fact>
    Public Sub Deinterlace_uses_the_chosen_filter()
        Dim f = EncodeTests.Open_form6(Ui.Make_clip("dlg_int.mkv", "-f lavfi -i testsrc=size=160x120:rate=25:duration=1 -vf setfield=tff -flags +ildct+ilme -c:v mpeg2video"))
        With_dialogs(Sub(d)
                         If TypeOf d Is Deint_sel Then
                             DirectCast(d, Deint_sel).DomainUpDown1.SelectedItem = "yadif"
                             DirectCast(d, Deint_sel).NumericUpDown1.Value = 1
                             DirectCast(d, Deint_sel).Button3.PerformClick()
                         End If
                     End Sub, Sub() f.CheckBox9.Checked = True, Function() f.deint_options <> "" AndAlso f.Enabled)
        ' yadif mode 1 sends one frame per field: no fps filter follows.
        Assert.Contains(" -vf yadif=1:-1:0 ", EncodeTests.Command_line(f))
        Assert.Equal({"h264", "160", "120", "50/1"}, EncodeTests.Probe(EncodeTests.Encode(f)).Take(4))
    End Sub

    <Fact>
    Public Sub Embedded_subtitle_stream_is_burnt_in()
        Dim f = EncodeTests.Open_form6(Clip("dlg_sub.mkv", "-i """ & Srt() & """ -c:s srt"))
        With_dialogs(Sub(d) If TypeOf d Is Sel_sub_s Then DirectCast(d, Sel_sub_s).Button3.PerformClick(),
                     Sub() f.CheckBox2.Checked = True, Function() f.Label36.Visible AndAlso f.Enabled)
        Assert.Equal("S?0?T?Y?0", f.hard_ST_info)
        Assert.Contains("subtitles=""" & InputVideo & """:si=0 ", EncodeTests.Command_line(f))
        Assert.Equal("h264", EncodeTests.Probe(EncodeTests.Encode(f))(0))
    End Sub

    <Fact>
    Public Sub Dropped_srt_file_is_burnt_in()
        Dim f = EncodeTests.Open_form6(Clip("dlg_nosub.mkv"))
        Dim srt_file As String = Srt()
        With_dialogs(Sub(d)
                         If TypeOf d Is Sel_sub_s AndAlso DirectCast(d, Sel_sub_s).Button3.Text = "OK" Then
                             DirectCast(d, Sel_sub_s).Button3.PerformClick()
                         ElseIf TypeOf d Is Sel_sub_s Then
                             Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, {srt_file}), 0, 0, 0, DragDropEffects.All, DragDropEffects.All)
                             GetType(Sel_sub_s).GetMethod("ThisForm_DragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {d, drop})
                         End If
                     End Sub, Sub() f.CheckBox2.Checked = True, Function() f.Label36.Visible AndAlso f.Enabled)
        Assert.Equal("E?0?T?Y?0", f.hard_ST_info)
        Assert.Contains(" -vf fps=fps=25/1,subtitles=""" & srt_file & """ ", EncodeTests.Command_line(f))
        Assert.Equal("h264", EncodeTests.Probe(EncodeTests.Encode(f))(0))
    End Sub

    <Fact>
    Public Sub HDR10_analysis_puts_the_source_metadata_into_x265()
        Const md As String = "G(13250,34500)B(7500,3000)R(34000,16000)WP(15635,16450)L(10000000,50)"
        Dim f = EncodeTests.Open_form6(Ui.Make_clip("dlg_hdr.mkv", "-f lavfi -i testsrc=size=160x120:rate=25:duration=1 -pix_fmt yuv420p10le -c:v libx265 -x265-params log-level=error:hdr10=1:master-display=" & md & ":max-cll=1000,400 -color_primaries bt2020 -color_trc smpte2084 -colorspace bt2020nc"))
        Ui.Run(Sub()
                   f.DomainUpDown1.SelectedItem = "x265 (hevc)"
                   f.DomainUpDown2.SelectedItem = "ultrafast"
               End Sub)
        With_dialogs(Sub(d)
                         If TypeOf d Is HDR_set0 Then DirectCast(d, HDR_set0).Button1.PerformClick()
                         If TypeOf d Is HDR_set2 Then DirectCast(d, HDR_set2).Button3.PerformClick()
                     End Sub, Sub() f.Button9.PerformClick(), Function() f.Label64.Visible AndAlso f.Enabled AndAlso Not Application.OpenForms.OfType(Of HDR_set2).Any())
        Assert.Equal({"HDR10", "Keep HDR10"}, Ui.Get(Function() {f.Label70.Text, f.Label64.Text}))
        Assert.Contains("-c:v libx265 -x265-params hdr10-opt=1:repeat-headers=1:colorprim=bt2020:transfer=smpte2084:colormatrix=bt2020nc:hdr10=1:master-display=" & md & ":max-cll=1000,400 -pix_fmt yuv420p10le ", EncodeTests.Command_line(f))
        Dim out As String = EncodeTests.Encode(f).Replace("\", "/")
        Dim p = Process.Start(New ProcessStartInfo("ffprobe", "-v error -select_streams v:0 -show_entries stream=color_transfer,pix_fmt -of csv=p=0 """ & out & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Assert.Equal("yuv420p10le,smpte2084", p.StandardOutput.ReadToEnd().Trim())
    End Sub

    <Fact>
    Public Sub Time_lapse_opens_from_change_length_and_shows_the_new_duration()
        Dim f = EncodeTests.Open_form6(Clip("dlg_tl.mkv"))
        With_dialogs(Sub(d)
                         If TypeOf d Is Time_lapse Then
                             DirectCast(d, Time_lapse).NumericUpDown1.Value = 4
                             DirectCast(d, Time_lapse).Button1.PerformClick()
                         End If
                     End Sub, Sub() f.CheckBox8.Checked = True, Function() f.Label44.Visible AndAlso f.Enabled)
        Assert.Equal("New duration: 00:00:00.500", Ui.Get(Function() f.Label44.Text))
        Assert.Equal(4D, f.tl_speed)
    End Sub

    <Fact>
    Public Sub Mpeg2_matrix_opens_when_mpeg2_is_chosen()
        Dim f = EncodeTests.Open_form6(Clip("dlg_mx.mkv"))
        Ui.Run(Sub()
                   f.DomainUpDown1.SelectedItem = "mpeg 1/2"
                   f.RadioButton16.Checked = True
               End Sub)
        With_dialogs(Sub(d)
                         If TypeOf d Is Mpeg2_mx Then
                             DirectCast(d, Mpeg2_mx).DomainUpDown1.SelectedItem = "MPEG FFmpeg"
                             DirectCast(d, Mpeg2_mx).Button3.PerformClick()
                         End If
                     End Sub, Sub() f.RadioButton17.Checked = True, Function() f.iter_mx <> "" AndAlso f.Enabled)
        Assert.StartsWith(" -intra_matrix 08,16,19", f.itra_mx)
        Assert.StartsWith(" -inter_matrix 16,16,16", f.iter_mx)
    End Sub

    <Fact>
    Public Sub Profile_asks_for_the_level()
        Dim f = EncodeTests.Open_form6(Clip("dlg_lvl.mkv"))
        With_dialogs(Sub(d)
                         If TypeOf d Is Add_pfl_set Then
                             DirectCast(d, Add_pfl_set).DomainUpDown1.SelectedItem = "4.1"
                             DirectCast(d, Add_pfl_set).Button1.PerformClick()
                         End If
                     End Sub, Sub() f.DomainUpDown6.SelectedItem = "high", Function() f.Label27.Visible AndAlso f.Enabled)
        Assert.Equal({"Level 4.1", "4.1?"}, Ui.Get(Function() {f.Label27.Text, f.level_tire}))
        Assert.Contains("-c:v libx264 -preset medium -profile:v high ", EncodeTests.Command_line(f))
    End Sub
End Class
