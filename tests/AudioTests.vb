''' <summary>
''' The audio screen Form4, opened from Form1, with its dialogs (filters, downmix, remap, extras),
''' on a clip with a stereo AAC stream (1), loud on the left, and a 5.1 AC3 stream (2) whose first ten frames carry
''' another header value than the rest.
''' </summary>
Public Class AudioTests
    Implements IDisposable
    ''' <summary>
    ''' Shared so that the source clip is built only once for all the tests of the class, even
    ''' though each test gets its own instance of the class.
    ''' </summary>
    Private Shared clip As String

    ''' <summary>Each test leaves no screen open for the next.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The hook, the answer and the screens are reset so that one test's dialog steps and
        ' answers do not carry over to the next. Dispose_open_forms with "" matches no screen
        ' name, so it disposes every open form except Form0.
        Ui.Dialogs = Nothing
        Ui.Answer = DialogResult.Yes
        Ui.Run(Sub() Dispose_open_forms(""))
    End Sub

    Private Shared Function Source() As String
        ' The PATH change and the clip are made only on the first call; later calls return the
        ' cached path.
        If clip Is Nothing Then
            ' The spectrogram is shown with the viewer stand-in
            Environment.SetEnvironmentVariable("PATH", Path.Combine(Ui.Repo, "stubs", "viewer") & ":" & Environment.GetEnvironmentVariable("PATH"))
            ' An AC3 frame holds 1536 samples, so at 48 kHz it lasts 32 ms and 0.32 s gives
            ' exactly ten frames. At 384 kbit/s each frame is 384000 × 0.032 / 8 = 1536 bytes.
            Dim a As String = Ui.Make_clip("a.ac3", "-f lavfi -i sine=d=0.32:r=48000 -af aformat=channel_layouts=5.1 -b:a 384k -audio_service_type ma")
            Dim b As String = Ui.Make_clip("b.ac3", "-f lavfi -i sine=d=1.7:r=48000 -af aformat=channel_layouts=5.1 -b:a 384k -audio_service_type ef")
            ' AC3 is a plain run of frames, so joining the two files byte by byte gives one valid
            ' stream. Its first ten frames carry one service type and the later ones another.
            File.WriteAllBytes(Path.Combine(Ui.Work, "c.ac3"), File.ReadAllBytes(a).Concat(File.ReadAllBytes(b)).ToArray())
            ' The stream indices become 0 for the video, 1 for the stereo AAC and 2 for the copied
            ' AC3, which is what the tests' "1", "2" and "0:1" refer to. The left tone has ten
            ' times the amplitude of the right, which is 20 dB louder.
            clip = Ui.Make_clip("audio_src.mkv", "-f lavfi -i testsrc=size=160x120:rate=10:duration=2 -f lavfi -i aevalsrc=0.5*sin(440*2*PI*t)|0.05*sin(1000*2*PI*t):d=2 -i """ &
                                Path.Combine(Ui.Work, "c.ac3") & """ -map 0 -map 1 -map 2 -c:v mpeg4 -c:a:0 aac -ac:a:0 2 -c:a:1 copy")
        End If
        Return clip
    End Function

    ''' <summary>Source (or src) through Form2, then Form1's audio button; stream "1" or "2".</summary>
    Private Sub Open_audio(stream As String, Optional src As String = Nothing)
        ' The source goes through Form2's analysis, so the module state that Form4 reads is
        ' filled.
        Ui.Select_source(If(src, Source()))
        ' ffmpeg runs outside Mono's IOMAP and would take a backslash as part of the file name
        Ui.Run(Sub() destination_folder = Ui.Work & "/")
        ' The message list is emptied so that later assertions see only the messages of this run.
        Ui.Messages.Clear()
        Ui.Run(Sub() My.Forms.Form1.Button4.PerformClick())
        Ui.WaitFor(Function() My.Forms.Form4.Visible)
        ' This picks the stream by its absolute index, as Analyze_new_source stores it in Id.
        Ui.Run(Sub() My.Forms.Form4.DomainUpDown1.SelectedItem = stream)
    End Sub

    ''' <summary>Each dialog named in steps gets its step once, when no dialog of its own is open.</summary>
    Private done As New HashSet(Of Form)
    Private Sub On_dialogs(steps As Dictionary(Of String, Action(Of Form)))
        done.Clear()
        ' The hook only queues a step; it never runs one inline. A dialog that owns a visible
        ' dialog is skipped, so the step of a parent waits until its child has closed.
        Ui.Dialogs = Sub(f)
                         If steps.ContainsKey(f.Name) AndAlso f.Visible AndAlso Not done.Contains(f) AndAlso
                            Not Application.OpenForms.Cast(Of Form).Any(Function(o) o.Owner Is f AndAlso o.Visible) Then
                             done.Add(f)
                             ' BeginInvoke lets the hook return at once, so a step that opens a
                             ' modal dialog does not block the hook.
                             f.BeginInvoke(steps(f.Name), f)
                         End If
                     End Sub
    End Sub

    Private Shared Function Ctl(Of T As Control)(f As Form, name As String) As T
        ' The search goes through nested containers too. If no control has that name, the (0)
        ' throws and the test fails at this point.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Clicks a Form4 button that opens a dialog and waits until the dialog is gone.</summary>
    Private Sub Dialog_from_form4(button As String, dialog As String)
        ' Post is used, not Run, because the click opens a modal dialog and would not return until
        ' the dialog closes.
        Ui.Post(Sub() Ctl(Of Button)(My.Forms.Form4, button).PerformClick())
        ' The test first waits for the dialog to appear. Without this wait, the next line could
        ' pass before the dialog had even opened.
        Ui.WaitFor(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.Name = dialog))
        Ui.WaitFor(Function() Not Application.OpenForms.Cast(Of Form).Any(Function(f) f.Name = dialog AndAlso f.Visible))
    End Sub

    ''' <summary>Start on Form4; the job ends on Form1. Returns the file written.</summary>
    Private Function Encode() As String
        Ui.Post(Sub() My.Forms.Form4.Button1.PerformClick())
        Ui.WaitFor(Function() My.Forms.Form1.Visible)
        ' Reaching Form1 alone does not prove success, so the "Done!" message is checked as well.
        Assert.Contains(Ui.Messages, Function(m) m.Contains("Done!"))
        ' output1 is the path that the job actually wrote, after Out_file_check may have added a
        ' counter.
        Dim target As String = Ui.Get(Function() output1)
        Assert.True(File.Exists(target), target)
        Return target
    End Function

    Private Shared Function Probe(file As String, args As String) As String
        ' The decoded file goes to the null muxer, so only the log is produced. Backslashes become
        ' slashes for ffmpeg.
        Dim p = Process.Start(New ProcessStartInfo("ffmpeg", "-hide_banner -i """ & file.Replace("\", "/") & """ " & args & " -f null -") With {
                              .UseShellExecute = False, .RedirectStandardError = True})
        ' Standard error is read to the end before WaitForExit, so a full pipe cannot hang the
        ' child process.
        Dim log As String = p.StandardError.ReadToEnd()
        p.WaitForExit()
        Return log
    End Function

    Private Shared Function Max_volume(file As String, map As String, Optional pan As String = "") As Double
        ' pan, when given, is a filter prefix such as "pan=mono|c0=c1,", so that only one channel
        ' is measured.
        Dim log As String = Probe(file, "-map " & map & " -af " & pan & "volumedetect")
        ' "max_volume:" is 11 characters long, so the Substring starts at the number. Val skips
        ' the blank and stops at " dB", so "max_volume: -6.0 dB" gives -6.
        Return Val(log.Substring(log.IndexOf("max_volume:") + 11))
    End Function

    Private Shared Function Channels(file As String) As String
        Dim log As String = Probe(file, "")
        ' This reads the first "Audio:" line, for example " aac (LC), 48000 Hz, stereo, fltp".
        ' Field 2 of the comma split is the channel layout, here "stereo".
        Return log.Substring(log.IndexOf("Audio:")).Split(","c)(2).Trim
    End Function

    <Fact>
    Public Sub Volume_from_the_filter_dialog_is_applied_to_the_stereo_stream()
        Open_audio("1")
        On_dialogs(New Dictionary(Of String, Action(Of Form)) From {
                   {"A_flt", Sub(f)
                                 Ctl(Of TextBox)(f, "TextBox1").Text = "-6"
                                 Ctl(Of Button)(f, "Button3").PerformClick()
                             End Sub}})
        Dialog_from_form4("Button7", "A_flt")
        Assert.Equal("Volume -6 db", Ui.Get(Function() My.Forms.Form4.Label13.Text.Trim))
        Dim out As String = Encode()
        ' The optional "_n" allows for the counter that Out_file_check adds when the file already
        ' exists.
        Assert.Matches("_1_A(_\d+)?\.aac$", out)
        ' The peak of the output must lie within 0.6 dB of the source peak minus 6 dB.
        Assert.InRange(Max_volume(out, "0:a"), Max_volume(Source(), "0:1") - 6.6, Max_volume(Source(), "0:1") - 5.4)
    End Sub

    <Theory>
    <InlineData("1", 1, "DAN_set", "", "Button3", "dynaudnorm=f=150:g=21:m=5:c=1,")>
    <InlineData("1", 2, "LN_set", "RadioButton1", "Button1", "loudnorm=I=-24.0:LRA=7.0:TP=-2.0,")>
    <InlineData("1", 2, "LN_set", "RadioButton2", "Button1", "loudnorm=I=-24.0:LRA=7.0:TP=-2.0:print_format=json,")>
    <InlineData("1", 3, "Sn_set", "RadioButton2", "Button3", "speechnorm=e=6.25:r=0.00001:l=1,")>
    <InlineData("1", 4, "Comp_set", "RadioButton2", "Button3", "compand=attacks=0:decays=0.1:points=-80/-80|-6/-6|20/-6:gain=0,")>
    <InlineData("1", 5, "CLN_set", "", "Button1", "cleverNorm")>
    Public Sub Each_filter_is_chosen_in_its_dialog_and_the_stream_encoded_with_it(stream As String, box As Integer, dialog As String, radio As String, ok As String, af As String)
        Open_audio(stream)
        On_dialogs(New Dictionary(Of String, Action(Of Form)) From {
                   {"A_flt", Sub(f) Ctl(Of CheckBox)(f, "CheckBox" & box).Checked = True},
                   {dialog, Sub(f)
                                If radio <> "" Then Ctl(Of RadioButton)(f, radio).Checked = True
                                Ctl(Of Button)(f, ok).PerformClick()
                            End Sub}})
        Dialog_from_form4("Button7", "A_flt")
        Assert.Equal(af, Ui.Get(Function() My.Forms.Form4.af3))
        Dim out As String = Encode()
        ' All these filters keep the stereo source as two channels.
        Assert.Equal("stereo", Channels(out))
        ' cleverNorm raises the peak to 0 dB through its first pass
        If box = 5 Then Assert.InRange(Max_volume(out, "0:a"), -1, 0.1)
    End Sub

    ''' <summary>A 5.1 stream with sound in the centre and surround channels too: LoudNorm works on the stereo downmix.</summary>
    <Fact>
    Public Sub LoudNorm_on_a_5_1_stream_gives_the_stereo_the_loudness_chosen()
        Dim tone As String = "0.5*sin(440*2*PI*t)"
        ' The channels are FL, FR, FC, LFE, BL, BR, so the centre and back channels carry the tone
        ' at lower levels and LFE is silent.
        Open_audio("1", Ui.Make_clip("audio_51.mkv", "-f lavfi -i testsrc=size=160x120:rate=10:duration=3 -f lavfi -i aevalsrc=" &
                                     tone & "|" & tone & "|0.5*" & tone & "|0|0.3*" & tone & "|0.3*" & tone & ":c=5.1:d=3 -c:v mpeg4 -c:a ac3"))
        On_dialogs(New Dictionary(Of String, Action(Of Form)) From {
                   {"A_flt", Sub(f) Ctl(Of CheckBox)(f, "CheckBox2").Checked = True},
                   {"LN_set", Sub(f) Ctl(Of Button)(f, "Button1").PerformClick()}})
        Dialog_from_form4("Button7", "A_flt")
        ' The filter dialog shows the 5.1 stream's downmix as "Simple"
        Assert.Equal("Simple", Ui.Get(Function() My.Forms.Form4.Label17.Text))
        Dim out As String = Encode()
        Assert.Equal("stereo", Channels(out))
        Dim log As String = Probe(out, "-af ebur128")
        ' The last "I:" in the ebur128 log is the integrated loudness of the summary. It must lie
        ' within 1 LU of the default target of -24.
        Assert.InRange(Val(log.Substring(log.LastIndexOf("I:") + 2)), -25, -23)
    End Sub

    <Fact>
    Public Sub The_5_1_stream_is_downmixed_to_stereo_with_a_formula()
        Open_audio("2")
        On_dialogs(New Dictionary(Of String, Action(Of Form)) From {
                   {"Downmix", Sub(f)
                                   Ctl(Of RadioButton)(f, "RadioButton3").Checked = True
                                   Ctl(Of Button)(f, "Button3").PerformClick()
                               End Sub}})
        Dialog_from_form4("Button3", "Downmix")
        Assert.Equal("RFC 7845 Section 5.1.1.5", Ui.Get(Function() My.Forms.Form4.Label17.Text))
        Dim out As String = Encode()
        ' Downmixing alone keeps the codec, so the output keeps the .ac3 extension of stream 2.
        Assert.Matches("_2_A(_\d+)?\.ac3$", out)
        Assert.Equal("stereo", Channels(out))
    End Sub

    ''' <summary>A 7.1 stream with sound on the side channels alone (SL, SR: 6, 7).</summary>
    <Theory>
    <InlineData("RadioButton2", "Alan Brook's formula")>
    <InlineData("RadioButton4", "Sam_204's formula")>
    Public Sub The_side_channels_of_a_7_1_stream_reach_the_stereo_downmix(radio As String, name As String)
        Open_audio("1", Ui.Make_clip("audio_71.mkv", "-f lavfi -i testsrc=size=160x120:rate=10:duration=1 -f lavfi -i aevalsrc=0|0|0|0|0|0|0.5*sin(440*2*PI*t)|0.5*sin(440*2*PI*t):c=7.1:d=1 -c:v mpeg4 -c:a flac"))
        On_dialogs(New Dictionary(Of String, Action(Of Form)) From {
                   {"Downmix", Sub(f)
                                   Ctl(Of RadioButton)(f, radio).Checked = True
                                   Ctl(Of Button)(f, "Button3").PerformClick()
                               End Sub}})
        Dialog_from_form4("Button3", "Downmix")
        Assert.Equal(name, Ui.Get(Function() My.Forms.Form4.Label17.Text))
        Dim out As String = Encode()
        Assert.Equal("stereo", Channels(out))
        ' Each output channel is measured alone; a peak of -30 dB or more shows that the side
        ' channels reached it.
        Assert.InRange(Max_volume(out, "0:a", "pan=mono|c0=c0,"), -30, 0)
        Assert.InRange(Max_volume(out, "0:a", "pan=mono|c0=c1,"), -30, 0)
    End Sub

    <Theory>
    <InlineData("2", "3", "c2?c1?0.5*c3+0.5*c4", "c1?c0?0.5*c2+0.5*c3?", "3.0")>
    <InlineData("2", "3", "c2?c1?FC", "c1?c0?FC?", Nothing)>
    <InlineData("2", "8 to 6", "c1?c2?c3?c4?c5?c6", "c0?c1?c2?c3?c4?c5?", "5.1(side)")>
    <InlineData("1", "2", "c2?c1", "c1?c0?", "stereo")>
    Public Sub Channels_are_remapped_one_by_one(stream As String, layout As String, formulas As String, customs As String, channels_out As String)
        Open_audio(stream)
        On_dialogs(New Dictionary(Of String, Action(Of Form)) From {
                   {"Downmix", Sub(f)
                                   Ctl(Of RadioButton)(f, "RadioButton6").Checked = True
                                   Ctl(Of Button)(f, "Button3").PerformClick()
                               End Sub},
                   {"Chl_cs", Sub(f)
                                  Ctl(Of TextBox)(f, "TextBox1").Text = formulas.Split("?"c)(My.Forms.Ch_remap.active_ch - 1)
                                  Ctl(Of Button)(f, "Button1").PerformClick()
                              End Sub},
                   {"Ch_remap", Sub(f)
                                    ' OK once every channel is set
                                    If Ctl(Of Label)(f, "Label1").Text = "" Then done.Remove(f) Else Ctl(Of Button)(f, "Button1").PerformClick()
                                End Sub}})
        Dialog_from_form4("Button3", "Downmix")
        ' The target layout is chosen on Form4 before the remap dialog opens.
        Ui.Run(Sub() My.Forms.Form4.DomainUpDown3.SelectedItem = layout)
        Dialog_from_form4("Button13", "Ch_remap")
        Assert.Equal(customs, Ui.Get(Function() My.Forms.Ch_remap.customs))
        Assert.True(Ui.Get(Function() My.Forms.Form4.Label21.Visible))
        ' A c with no digit after it is taken as entered; FFmpeg's pan takes no such mix.
        If channels_out Is Nothing Then Exit Sub
        Dim out As String = Encode()
        Assert.Equal(channels_out, Channels(out))
        ' The loud left channel of the stereo source is now on the right
        If stream = "1" Then Assert.InRange(Max_volume(out, "0:a", "pan=mono|c0=c1,") - Max_volume(out, "0:a", "pan=mono|c0=c0,"), 15, 30)
    End Sub

    <Fact>
    Public Sub Volume_detection_shows_the_gain_found_and_takes_it_as_volume()
        Open_audio("1")
        On_dialogs(New Dictionary(Of String, Action(Of Form)) From {
                   {"A_extra", Sub(f) Ctl(Of Button)(f, "Button2").PerformClick()}})
        Ui.Post(Sub() My.Forms.Form4.Button8.PerformClick())
        Ui.WaitFor(Function() Ui.Messages.Any(Function(m) m.Contains("volumedetect")) AndAlso My.Forms.Form4.Button8.Visible)
        ' The gain is the negative of the source peak, with one decimal in the invariant culture;
        ' for example, a peak of -6.04 gives "6.0".
        Dim gain As String = (-Max_volume(Source(), "0:1")).ToString("0.0", Globalization.CultureInfo.InvariantCulture)
        Assert.Contains(Ui.Messages, Function(m) m.Contains("Gain " & gain & " db found."))
        Assert.Equal(gain, Ui.Get(Function() My.Forms.Form4.volume))
    End Sub

    <Fact>
    Public Sub AC3_patch_writes_the_first_frames_with_the_later_header()
        ' FFmpeg cannot write the copy when the target folder has gone: nothing is patched.
        Open_audio("2")
        ' output points into a folder that does not exist, so ffmpeg cannot write the copy on this
        ' first run.
        Ui.Run(Sub() output = Path.Combine(Ui.Work, "no_folder", "audio_src"))
        On_dialogs(New Dictionary(Of String, Action(Of Form)) From {
                   {"A_extra", Sub(f) Ctl(Of Button)(f, "Button3").PerformClick()}})
        Ui.Post(Sub() My.Forms.Form4.Button8.PerformClick())
        Ui.WaitFor(Function() My.Forms.Form1.Visible)
        Assert.Contains(Ui.Messages, Function(m) m.Contains("Nothing was patched!"))
        ' The failed run ends on Form1, so the audio screen is opened again for the run that must
        ' succeed.
        Open_audio("2")
        On_dialogs(New Dictionary(Of String, Action(Of Form)) From {
                   {"A_extra", Sub(f) Ctl(Of Button)(f, "Button3").PerformClick()}})
        Ui.Post(Sub() My.Forms.Form4.Button8.PerformClick())
        Ui.WaitFor(Function() My.Forms.Form1.Visible)
        Assert.Contains(Ui.Messages, Function(m) m.Contains("10 Audio sample(s) patched."))
        Dim patched As Byte() = File.ReadAllBytes(Path.Combine(Ui.Work, "audio_src_2_A_patched.ac3"))
        Assert.Equal(&H41, CInt(patched(5)))
        ' 1536 × 10 + 5 is byte 5 of the eleventh frame, the first one not patched. The ten frames
        ' before it must now carry the same value there.
        Assert.Equal(&H41, CInt(patched(1536 * 10 + 5)))
    End Sub

    <Fact>
    Public Sub Spectrogram_picture_is_written()
        Open_audio("1")
        ' Any Yes/No box shown during this test is answered No.
        Ui.Answer = DialogResult.No
        On_dialogs(New Dictionary(Of String, Action(Of Form)) From {
                   {"A_extra", Sub(f) Ctl(Of Button)(f, "Button1").PerformClick()}})
        ' The target folder as the program keeps it, ending in "\"; the viewer stand-in logs a file that exists.
        Dim log As String = Path.Combine(Ui.Work, "viewer.log")
        Environment.SetEnvironmentVariable("STUB_LOG", log)
        ' destination_folder is taken from target_folder, which ends in "\".
        Ui.Run(Sub() destination_folder = target_folder)
        Ui.Post(Sub() My.Forms.Form4.Button8.PerformClick())
        ' ffmpeg 5.1 takes about a minute for a 1280x720 spectrum picture
        Ui.WaitFor(Function() Ui.Messages.Any(Function(m) m.Contains("spectrogram")) AndAlso My.Forms.Form4.Button8.Visible, 400)
        Assert.True(File.Exists(Path.Combine(Ui.Work, "audio_src_spectrogram.jpg")))
        Assert.Equal("xdg-open " & Path.Combine(Ui.Work, "audio_src_spectrogram.jpg") & vbLf, File.ReadAllText(log))
    End Sub

    <Fact>
    Public Sub Filter_dialog_refuses_an_empty_and_an_out_of_range_value()
        Open_audio("1")
        On_dialogs(New Dictionary(Of String, Action(Of Form)) From {
                   {"A_flt", Sub(f) Ctl(Of CheckBox)(f, "CheckBox2").Checked = True},
                   {"LN_set", Sub(f)
                                  Ctl(Of TextBox)(f, "TextBox1").Text = ""
                                  ' 25 lies above the LRA range of 1.0 to 20.0, which is the
                                  ' message expected below.
                                  Ctl(Of TextBox)(f, "TextBox2").Text = "25"
                                  Ctl(Of Button)(f, "Button1").PerformClick()
                                  ' refused: the dialog stays with the defaults, which pass
                                  Ctl(Of Button)(f, "Button1").PerformClick()
                              End Sub}})
        Dialog_from_form4("Button7", "A_flt")
        Assert.Contains(Ui.Messages, Function(m) m.Contains("The value I is out of range (-70.0 to -5.0)."))
        Assert.Contains(Ui.Messages, Function(m) m.Contains("The value LRA is out of range (1.0 to 20.0)."))
        ' After the refused first OK, the dialog still holds its defaults of -24.0, 7.0 and -2.0,
        ' and these are what Form4 keeps.
        Assert.Equal("1?-24.0?7.0?-2.0", Ui.Get(Function() My.Forms.Form4.Loud_norm))
    End Sub
End Class
