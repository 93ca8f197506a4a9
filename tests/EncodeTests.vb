Imports System.Reflection

''' <summary>
''' Encode video (Form6), opened from Form1 as the program does: encoders with settings chosen on
''' the screen, abort, return, Avisynth tools, and the command-line rules the encodes rest on.
''' </summary>
Public Class EncodeTests
    Implements IDisposable

    ' Each test starts with no screen open.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit builds a new instance of the class for every test and disposes it afterwards, so
        ' this cleanup runs after each test whether it passed or failed.
        Ui.Run(Sub() Dispose_open_forms(""))
    End Sub

    ''' <summary>
    ''' Selects the clip as the source, then clicks Form1's Button6 and waits until Form6 is
    ''' visible. It returns that same Form6 instance, so callers can set its controls directly.
    ''' </summary>
    Friend Shared Function Open_form6(clip As String) As Form6
        Ui.Select_source(clip)
        Ui.Run(Sub() My.Forms.Form1.Button6.PerformClick())
        Ui.WaitFor(Function() My.Forms.Form6.Visible)
        Return Ui.Get(Function() My.Forms.Form6)
    End Function

    ''' <summary>
    ''' Reads a private instance field of Form6 by reflection. A name that is not a field makes
    ''' GetField return Nothing, and the GetValue call then throws. The read still works after the
    ''' form is disposed, which Encode and the abort test rely on.
    ''' </summary>
    Private Shared Function Field(f As Form6, name As String) As String
        Return CStr(GetType(Form6).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
    End Function

    ''' <summary>The ffmpeg arguments Form6 builds from its controls (without the output).</summary>
    Friend Shared Function Command_line(f As Form6) As String
        ' The build and the read of zeile sit in one delegate, so the field is read right after
        ' Prepare_commandline has rebuilt it from the current control values. Reading zeile
        ' without the call would give whatever line was built last.
        Return Ui.Get(Function()
                          GetType(Form6).GetMethod("Prepare_commandline", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
                          Return Field(f, "zeile")
                      End Function)
    End Function

    ''' <summary>Clicks Encode, waits for the return to Form1 and gives the output file.</summary>
    Friend Shared Function Encode(f As Form6) As String
        ' Messages are cleared first, so the "Done!" assertion can only match a message from this
        ' encode and not one left by an earlier test.
        Ui.Messages.Clear()
        Ui.Post(Sub() f.Button1.PerformClick())
        ' A finished encode leaves Form6 disposed and Form1 shown again, so both must hold before
        ' the result is checked.
        Ui.WaitFor(Function() f.IsDisposed AndAlso My.Forms.Form1.Visible, 120)
        Assert.Contains("Video Encoding: Done!", Ui.Messages)
        Return Field(f, "output1")
    End Function

    ''' <summary>codec,width,height,frame rate,duration of the first video stream.</summary>
    Friend Shared Function Probe(file As String) As String()
        ' ffprobe writes the stream entries and the format duration as two CSV lines without keys.
        ' Backslashes in the path are turned into forward slashes before the path is passed.
        Dim p = Process.Start(New ProcessStartInfo("ffprobe", "-v error -select_streams v:0 -show_entries stream=codec_name,width,height,r_frame_rate:format=duration -of csv=p=0:nk=1 """ & file.Replace("\", "/") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim o As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        ' Example: "h264,100,80,25/1\n2.000000\n" becomes "h264,100,80,25/1,2.000000," and after
        ' the trim gives five items. The duration therefore lands at index 4.
        Return o.Replace(vbLf, ",").Trim(","c).Split(","c)
    End Function

    ''' <summary>
    ''' TextBox8/9 crop the frame to 200x160, and the probed size of 100x80 is the value put in
    ''' TextBox4 and TextBox6. The rate stays the source's 25/1, and the output name gets an _h264
    ''' suffix.
    ''' </summary>
    <Fact>
    Public Sub X264_encodes_a_crop_scaled_and_faded_clip()
        Dim f = Open_form6(Ui.Make_clip("enc264.mkv", "-f lavfi -i testsrc=size=320x240:rate=25:duration=2 -c:v mpeg4"))
        Ui.Run(Sub()
                   f.TextBox8.Text = "200"
                   f.TextBox9.Text = "160"
                   f.TextBox1.Text = "20"
                   f.TextBox4.Text = "100"
                   f.TextBox6.Text = "80"
                   f.NumericUpDown5.Value = 1
                   f.NumericUpDown6.Value = 1
               End Sub)
        Dim out As String = Encode(f)
        Assert.Equal({"h264", "100", "80", "25/1"}, Probe(out).Take(4))
        Assert.EndsWith("enc264_h264.mkv", out)
    End Sub

    ''' <summary>
    ''' The rate becomes 50/1 while the duration stays near 2 s, because CheckBox8 is left unticked
    ''' here, unlike in the ffv1 test.
    ''' </summary>
    <Fact>
    Public Sub X265_encodes_at_a_new_frame_rate()
        Dim f = Open_form6(Ui.Make_clip("enc265.mkv", "-f lavfi -i testsrc=size=160x120:rate=25:duration=2 -c:v mpeg4"))
        Ui.Run(Sub()
                   f.DomainUpDown1.SelectedItem = "x265 (hevc)"
                   f.DomainUpDown2.SelectedItem = "ultrafast"
                   f.NumericUpDown1.Value = 30
                   f.TextBox3.Text = "50"
               End Sub)
        Dim p() As String = Probe(Encode(f))
        Assert.Equal({"hevc", "160", "120", "50/1"}, p.Take(4))
        Assert.InRange(Val(p(4)), 1.9, 2.1)
    End Sub

    <Fact>
    Public Sub Vp9_encodes_in_constrained_quality_mode()
        Dim f = Open_form6(Ui.Make_clip("encvp9.mkv", "-f lavfi -i testsrc=size=160x120:rate=25:duration=1 -c:v mpeg4"))
        Ui.Run(Sub()
                   f.DomainUpDown1.SelectedItem = "vp9"
                   f.RadioButton2.Checked = True
                   f.TextBox12.Text = "300"
                   f.DomainUpDown4.SelectedItem = "realtime"
               End Sub)
        ' The command line is checked before the encode. RadioButton2 with TextBox12 = 300 writes
        ' both a -crf value and a 300k bitrate.
        Assert.Contains("-crf 31 -b:v 300k ", Command_line(f))
        Assert.Equal({"vp9", "160", "120"}, Probe(Encode(f)).Take(3))
    End Sub

    ''' <summary>
    ''' Worked example: 2 s at 25 fps is 50 frames. With CheckBox8 ticked and 50 fps, the same 50
    ''' frames last 1 s. Label44 shows this before encoding, and ffprobe confirms 0.9 to 1.1 s
    ''' afterwards.
    ''' </summary>
    <Fact>
    Public Sub Ffv1_changes_the_length_when_the_rate_changes()
        Dim f = Open_form6(Ui.Make_clip("encffv1.mkv", "-f lavfi -i testsrc=size=160x120:rate=25:duration=2 -c:v mpeg4"))
        Ui.Run(Sub()
                   f.DomainUpDown1.SelectedItem = "ffv1"
                   f.TextBox3.Text = "50"
                   f.CheckBox8.Checked = True
               End Sub)
        Assert.Equal("New duration: 00:00:01.000", Ui.Get(Function() f.Label44.Text))
        Dim p() As String = Probe(Encode(f))
        Assert.Equal({"ffv1", "160", "120", "50/1"}, p.Take(4))
        Assert.InRange(Val(p(4)), 0.9, 1.1)
    End Sub

    <Fact>
    Public Sub Progress_is_shown_and_Abort_stops_the_encoding_and_removes_the_output()
        ' A 30 s 640x480 clip with the veryslow preset keeps the encode running long enough for
        ' progress to appear and for Abort to be clicked before it ends.
        Dim f = Open_form6(Ui.Make_clip("encabort.mkv", "-f lavfi -i testsrc=size=640x480:rate=25:duration=30 -c:v mpeg4"))
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   f.DomainUpDown2.SelectedItem = "veryslow"
               End Sub)
        Ui.Post(Sub() f.Button1.PerformClick())
        ' Progress counts as shown only when Button4 is visible, the bar has moved past 0 and
        ' Label4 shows the same value followed by a percent sign.
        Ui.WaitFor(Function() f.Button4.Visible AndAlso f.ProgressBar1.Value > 0 AndAlso f.Label4.Text = f.ProgressBar1.Value & "%", 60)
        Ui.Run(Sub() f.Button4.PerformClick())
        Ui.WaitFor(Function() f.IsDisposed AndAlso My.Forms.Form1.Visible)
        Assert.Contains(Ui.Messages, Function(m) m.Contains("Video encoding aborted."))
        ' After the abort, the partly written file named in output1 must no longer exist.
        Assert.False(File.Exists(Field(f, "output1")))
    End Sub

    <Fact>
    Public Sub Main_returns_to_Form1()
        Dim f = Open_form6(Ui.Make_clip("encmain.mkv", "-f lavfi -i testsrc=size=160x120:rate=25:duration=1 -c:v mpeg4"))
        Ui.Run(Sub() f.Button2.PerformClick())
        ' Button2 disposes Form6 and shows Form1 at once, so the state is checked without waiting.
        Assert.True(Ui.Get(Function() f.IsDisposed AndAlso My.Forms.Form1.Visible))
    End Sub

    <Fact>
    Public Sub Avisynth_script_is_created_edited_and_tested()
        ' STUB_LOG and PATH are set before the form opens. The notepad program found first on
        ' PATH, and the VirtualDub program named by the setting below, each write their launch
        ' into this log. PATH entries are joined with ":".
        Dim log As String = Path.Combine(Ui.Work, "stubs.log")
        Environment.SetEnvironmentVariable("STUB_LOG", log)
        Environment.SetEnvironmentVariable("PATH", Path.Combine(Ui.Repo, "stubs", "notepad") & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim f = Open_form6(Ui.Make_clip("encavs.mkv", "-f lavfi -i testsrc=size=160x120:rate=25:duration=1 -c:v mpeg4"))
        Ui.Run(Sub()
                   My.Settings.virtualdub_file = Path.Combine(Ui.Repo, "stubs", "virtualdub", "VirtualDub.exe")
                   f.CheckBox12.Checked = True
                   f.Button6.PerformClick()
                   f.Button3.PerformClick()
                   f.Button5.PerformClick()
               End Sub)
        Dim script As String = Path.Combine(Ui.Work, "My_Movie.avs")
        ' The script is written as My_Movie.avs in the work folder and loads the source file
        ' through LWLibavVideoSource.
        Assert.Contains("LWLibavVideoSource(""" & Ui.Get(Function() InputVideo) & """)", File.ReadAllText(script))
        ' The two programs are started separately, so the wait is for both log lines. The
        ' comparison sorts the lines instead of relying on launch order.
        Ui.WaitFor(Function() File.Exists(log) AndAlso File.ReadAllLines(log).Length = 2)
        Assert.Equal({"notepad " & script, "virtualdub " & script}, File.ReadAllLines(log).OrderBy(Function(l) l))
        Ui.Run(Sub() f.Button7.PerformClick())
        ' Button7 removes the script file.
        Assert.False(File.Exists(script))
        Ui.Run(Sub() f.Button2.PerformClick())
    End Sub

    <Fact>
    Public Sub Crop_offsets_are_given_only_when_one_is_set()
        Dim f = Open_form6(Ui.Make_clip("enccrop.mkv", "-f lavfi -i testsrc=size=160x120:rate=25:duration=1 -c:v mpeg4"))
        Ui.Run(Sub()
                   f.TextBox8.Text = "100"
                   f.TextBox9.Text = "80"
               End Sub)
        ' With no offset set, crop gets only width:height (100:80 out of 160x120).
        Assert.Contains(" -vf fps=fps=25/1,crop=100:80,scale=", Command_line(f))
        Ui.Run(Sub() f.TextBox2.Text = "6")
        ' Setting TextBox2 to 6 makes both offsets appear as 0:6, the untouched one written as 0.
        Assert.Contains(",crop=100:80:0:6,", Command_line(f))
        Ui.Run(Sub() f.Button2.PerformClick())
    End Sub

    <Fact>
    Public Sub Fps_is_written_as_num_den_and_the_fade_out_starts_at_its_frame()
        Dim f = Open_form6(Ui.Make_clip("encfps.mkv", "-f lavfi -i testsrc=size=160x120:rate=25:duration=2 -c:v mpeg4"))
        Ui.Run(Sub()
                   f.TextBox3.Text = "29.97"
                   f.NumericUpDown3.Value = -1
                   f.NumericUpDown6.Value = 1
               End Sub)
        ' The fade out starts 1 s before the end of 2 s: frame Int(1 * 30000 / 1001) = 29.
        Assert.Contains(" -vf fps=fps=30000/1001,fade=t=out:s=29:d=1 ", Command_line(f))
        Ui.Run(Sub() f.Button2.PerformClick())
    End Sub

    <Fact>
    Public Sub Deinterlacing_comes_before_the_fps_filter()
        ' The setfield=tff filter and the interlaced flags give an interlaced mpeg2 clip, so
        ' scan_type reads 1 once it is the source.
        Dim f = Open_form6(Ui.Make_clip("encint.mkv", "-f lavfi -i testsrc=size=160x120:rate=25:duration=1 -vf setfield=tff -flags +ildct+ilme -c:v mpeg2video"))
        Assert.Equal(1, scan_type)
        ' Ticking CheckBox9 opens Deint_sel, and this handler answers it with Button3. Finally
        ' clears the handler so no later dialog is answered by it.
        Ui.Dialogs = Sub(d) If TypeOf d Is Deint_sel Then DirectCast(d, Deint_sel).Button3.PerformClick()
        Try
            Ui.Post(Sub() f.CheckBox9.Checked = True)
            ' Waits until deint_options is set and no Deint_sel remains open.
            Ui.WaitFor(Function() f.deint_options <> "" AndAlso Application.OpenForms.OfType(Of Deint_sel).Count = 0)
        Finally
            Ui.Dialogs = Nothing
        End Try
        ' The bwdif filter is placed ahead of the fps filter in the chain.
        Assert.Contains(" -vf bwdif=0:-1:0,fps=fps=25/1 ", Command_line(f))
        Ui.Run(Sub() f.Button2.PerformClick())
    End Sub
End Class
