''' <summary>
''' Cut (Form8), join (Form9) and extract (Form40 with Vs_ext), each opened from Form1's button.
''' </summary>
Public Class CutJoinExtractTests
    Implements IDisposable

    ' Each job ends on the main screen; the next test starts with no screen open.
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub() Dispose_open_forms(""))
    End Sub

    Private Shared Function Duration(file As String) As Double
        ' ffprobe is asked only for the container duration with csv=p=0, so it prints the bare
        ' number of seconds. Val reads that number and gives 0 when nothing is printed.
        Dim p = Process.Start(New ProcessStartInfo("ffprobe", "-v error -show_entries format=duration -of csv=p=0 """ & file & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim d As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return Val(d)
    End Function

    ''' <summary>
    ''' Button8 opens Form8 for the selected clip. Both times are typed into the masked boxes in the
    ''' same UI call, before any check runs.
    ''' </summary>
    Private Shared Sub Open_cut(clip As String, start As String, [end] As String)
        Ui.Select_source(clip)
        Ui.Run(Sub()
                   My.Forms.Form1.Button8.PerformClick()
                   My.Forms.Form8.MaskedTextBox1.Text = start
                   My.Forms.Form8.MaskedTextBox2.Text = [end]
               End Sub)
    End Sub

    <Fact>
    Public Sub Cut_finds_the_keyframe_previews_and_copies_the_part()
        ' With -g 25 at 25 fps a keyframe comes every 25 frames, that is, each second.
        Dim clip = Ui.Make_clip("cut_src.mp4", "-f lavfi -i testsrc=size=320x240:rate=25:duration=4 -c:v libx264 -g 25")
        Open_cut(clip, "00:00:01.500", "00:00:02.500")
        Ui.Run(Sub()
                   My.Forms.Form8.CheckBox1.Checked = True
                   ' At 25 fps a frame lasts 0.04 s, so 2.960 is one frame before the keyframe at
                   ' 3 s and 1.160 is four frames after the one at 1 s.
                   My.Forms.Form8.Button3.PerformClick()
               End Sub)
        ' Keyframes stand at 1 s and 3 s: the start moves to the P frame after the first, the end
        ' to the P frame before the second.
        Assert.Equal({"1.000", "3.000", "00:00:01.160", "00:00:02.960"}, Ui.Get(Function() {My.Forms.Form8.TextBox14.Text, My.Forms.Form8.TextBox23.Text, My.Forms.Form8.MaskedTextBox1.Text, My.Forms.Form8.MaskedTextBox2.Text}))
        ' The preview blocks the screen until ffplay ends; the notice stands meanwhile.
        Ui.Post(Sub() My.Forms.Form8.Button4.PerformClick())
        ' ProcessId1 turns nonzero once ffplay has started. The loop gives it up to 20 s, polling
        ' every 100 ms from the test thread.
        Dim until = Now.AddSeconds(20)
        Do While ProcessId1 = 0 AndAlso Now < until
            Threading.Thread.Sleep(100)
        Loop
        ' While ffplay runs, exactly one Form13 is open.
        Assert.Single(Application.OpenForms.OfType(Of Form13)())
        ' Killing ffplay ends the preview. The wait then needs Button4 back and Form13 gone.
        Process.GetProcessById(ProcessId1).Kill()
        Ui.WaitFor(Function() My.Forms.Form8.Button4.Visible AndAlso Not Application.OpenForms.OfType(Of Form13)().Any())
        Ui.Post(Sub() My.Forms.Form8.Button2.PerformClick())
        Ui.WaitFor(Function() My.Forms.Form1.Visible)
        Assert.Contains("Video Cut: Done!", Ui.Messages)
        ' The cut spans 1.160 to 2.960 s, which is 1.8 s, hence the range of 1.7 to 2.0.
        Assert.InRange(Duration(Path.Combine(Ui.Work, "cut_src_cutted.mp4")), 1.7, 2.0)
    End Sub

    <Fact>
    Public Sub Cut_refuses_a_start_after_the_end()
        Dim clip = Ui.Make_clip("cut_bad.mkv", "-f lavfi -i testsrc=size=320x240:rate=25:duration=2 -c:v mpeg4")
        ' A start of 1.5 s after an end of 1.0 s is refused, and Button2, which starts the cut,
        ' stays hidden.
        Open_cut(clip, "00:00:01.500", "00:00:01.000")
        Ui.Post(Sub() My.Forms.Form8.Button3.PerformClick())
        Ui.WaitFor(Function() My.Forms.Form8.Button3.Visible)
        Assert.Contains("Selected Times Error!: Starttime >= Endtime.", Ui.Messages)
        Assert.False(Ui.Get(Function() My.Forms.Form8.Button2.Visible))
        ' Times that are read, then a start TimeSpan cannot read (75 minutes): it is refused, and
        ' the cut of the times read before is not offered.
        Ui.Run(Sub() My.Forms.Form8.MaskedTextBox1.Text = "00:00:00.500")
        Ui.Post(Sub() My.Forms.Form8.Button3.PerformClick())
        ' From 0.5 s to 1.0 s the times pass, so Button2 appears before the invalid start is
        ' tried.
        Ui.WaitFor(Function() My.Forms.Form8.Button2.Visible)
        Ui.Run(Sub() My.Forms.Form8.MaskedTextBox1.Text = "00:75:00.000")
        Ui.Post(Sub() My.Forms.Form8.Button3.PerformClick())
        Ui.WaitFor(Function() My.Forms.Form8.Button3.Visible)
        Assert.Contains("Selected Times Error!: Not a valid time.", Ui.Messages)
        Assert.False(Ui.Get(Function() My.Forms.Form8.Button2.Visible))
        ' Button6 leaves Form8, and the main screen is visible as soon as the click returns, with
        ' no wait.
        Ui.Run(Sub() My.Forms.Form8.Button6.PerformClick())
        Assert.True(Ui.Get(Function() My.Forms.Form1.Visible))
    End Sub

    <Fact>
    Public Sub An_audio_source_with_no_frame_rate_is_cut()
        ' PCM audio in Matroska gives a source with no video stream and so no frame rate.
        Dim clip = Ui.Make_clip("cut_audio.mka", "-f lavfi -i sine=duration=3 -c:a pcm_s16le")
        Open_cut(clip, "00:00:01.000", "00:00:02.000")
        Ui.Post(Sub() My.Forms.Form8.Button3.PerformClick())
        ' Both buttons must show: Button2 for the cut and Button3 back after the check.
        Ui.WaitFor(Function() My.Forms.Form8.Button2.Visible AndAlso My.Forms.Form8.Button3.Visible)
        Ui.Post(Sub() My.Forms.Form8.Button2.PerformClick())
        Ui.WaitFor(Function() My.Forms.Form1.Visible)
        ' The part from 1 s to 2 s must last 1 s, within 0.1 s.
        Assert.InRange(Duration(Path.Combine(Ui.Work, "cut_audio_cutted.mka")), 0.9, 1.1)
    End Sub

    <Fact>
    Public Sub Abort_stops_the_cut_and_removes_its_output()
        Dim clip = Ui.Make_clip("cut_ab.mkv", "-f lavfi -i testsrc=size=320x240:rate=25:duration=2 -c:v mpeg4")
        Open_cut(clip, "00:00:00.000", "00:00:01.000")
        ' The check runs first in its own call, so Button2 is already shown when the posted clicks
        ' come.
        Ui.Run(Sub() My.Forms.Form8.Button3.PerformClick())
        ' Cut and Abort are clicked in one posted action. The test then needs the abort message
        ' and no output file.
        Ui.Post(Sub()
                    My.Forms.Form8.Button2.PerformClick()
                    My.Forms.Form8.Button7.PerformClick()
                End Sub)
        Ui.WaitFor(Function() My.Forms.Form1.Visible)
        Assert.Contains("Process aborted!: Video cutting aborted.", Ui.Messages)
        Assert.False(File.Exists(Path.Combine(Ui.Work, "cut_ab_cutted.mkv")))
    End Sub

    <Fact>
    Public Sub Join_puts_the_dropped_file_after_the_source()
        Dim a = Ui.Make_clip("join_a.mkv", "-f lavfi -i testsrc=size=320x240:rate=25:duration=1 -c:v mpeg4")
        Dim b = Ui.Make_clip("join_b.mkv", "-f lavfi -i testsrc=size=320x240:rate=25:duration=2 -c:v mpeg4")
        Ui.Select_source(a)
        Ui.Run(Sub()
                   ' Button9 opens Form9 with the selected clip first. OnDragDrop is protected on
                   ' Control, so it is invoked by reflection to raise Form9's DragDrop with
                   ' join_b.mkv.
                   My.Forms.Form1.Button9.PerformClick()
                   Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, {b}), 0, 0, 0, DragDropEffects.All, DragDropEffects.All)
                   GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(My.Forms.Form9, {drop})
               End Sub)
        Ui.Post(Sub() My.Forms.Form9.Button2.PerformClick())
        Ui.WaitFor(Function() My.Forms.Form1.Visible)
        Assert.Contains("Join Video: Done!", Ui.Messages)
        ' 1 s plus 2 s gives the 3 s checked within 0.1 s, and the list file written for the join
        ' is gone afterwards.
        Assert.InRange(Duration(Path.Combine(Ui.Work, "join_a_joined.mkv")), 2.9, 3.1)
        Assert.False(File.Exists(Path.Combine(Ui.Work, "vidlist.txt")))
    End Sub

    ''' <summary>Form1's extract button, then Form40's Extract, until the main screen is back.</summary>
    Private Shared Sub Extract()
        Ui.Run(Sub()
                   ' Emptying Streams_wf_obj first leaves it holding only what this extraction
                   ' hands on.
                   Streams_wf_obj.Clear()
                   My.Forms.Form1.Button40.PerformClick()
               End Sub)
        Ui.Post(Sub() My.Forms.Form40.Button4.PerformClick())
        Ui.WaitFor(Function() My.Forms.Form1.Visible)
    End Sub

    <Fact>
    Public Sub Extract_writes_each_stream_and_the_chapters()
        Ui.Start()
        ' One subtitle cue from 0.5 to 1.5 s, and an ffmetadata file with one chapter from 0 to
        ' 1000 ms at a 1/1000 timebase titled One.
        File.WriteAllText(Path.Combine(Ui.Work, "ex.srt"), "1" & vbLf & "00:00:00,500 --> 00:00:01,500" & vbLf & "Hello" & vbLf)
        File.WriteAllText(Path.Combine(Ui.Work, "ex_meta.txt"), ";FFMETADATA1" & vbLf & "[CHAPTER]" & vbLf & "TIMEBASE=1/1000" & vbLf & "START=0" & vbLf & "END=1000" & vbLf & "title=One" & vbLf)
        ' Inputs 0 to 2 give video, audio and subtitles, and input 3 gives only the chapters. The
        ' eng tag on the audio shows up in its output name.
        Dim clip = Ui.Make_clip("ex_src.mkv", "-f lavfi -i testsrc=size=320x240:rate=25:duration=2 -f lavfi -i sine=duration=2 -i """ & Path.Combine(Ui.Work, "ex.srt") & """ -i """ & Path.Combine(Ui.Work, "ex_meta.txt") & """ -map 0 -map 1 -map 2 -map_chapters 3 -c:v libx264 -c:a aac -c:s srt -metadata:s:a:0 language=eng")
        Ui.Select_source(clip)
        ' Vs_ext asks how the h264 stream is kept: as a raw stream.
        Ui.Dialogs = Sub(f)
                         If TypeOf f Is Vs_ext Then
                             DirectCast(f, Vs_ext).RadioButton2.Checked = True
                             DirectCast(f, Vs_ext).Button3.PerformClick()
                         End If
                     End Sub
        Try
            Extract()
        Finally
            Ui.Dialogs = Nothing
        End Try
        ' Names run as the source name, the stream index, the language when tagged, then the
        ' codec's extension. Chapters go to _chapters.txt.
        Dim names = {"ex_src_0.h264", "ex_src_1.eng.aac", "ex_src_2.srt", "ex_src_chapters.txt"}
        Assert.All(names, Sub(n) Assert.True(New FileInfo(Path.Combine(Ui.Work, n)).Length > 0, n))
        Assert.Contains("title=One", File.ReadAllText(Path.Combine(Ui.Work, "ex_src_chapters.txt")))
        Assert.Equal(99, caller)
        ' Four entries are handed on, as many as the files written.
        Assert.Equal(4, Streams_wf_obj.Count)
    End Sub

    <Fact>
    Public Sub Each_extracted_stream_gets_the_extension_of_its_own_codec()
        ' Here the audio is stream 0 and the video is stream 1, the reverse of the other clips.
        Ui.Select_source(Ui.Make_clip("ex_order.mkv", "-f lavfi -i sine=duration=1 -f lavfi -i testsrc=size=160x120:rate=25:duration=1 -map 0 -map 1 -c:a aac -c:v mpeg4"))
        Extract()
        ' The video after the audio is kept in the source's container, not in the audio's.
        Assert.All({"ex_order_0.aac", "ex_order_1.mkv"}, Sub(n) Assert.True(New FileInfo(Path.Combine(Ui.Work, n)).Length > 0, n))
    End Sub

    <Fact>
    Public Sub A_second_extract_writes_the_font_under_the_name_it_hands_on()
        ' A fixed font path on the test machine, attached to the clip as a truetype attachment
        ' stream.
        Dim ttf As String = "/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf"
        Ui.Select_source(Ui.Make_clip("ex_font.mkv", "-f lavfi -i testsrc=size=320x240:rate=25:duration=1 -attach " & ttf & " -metadata:s:t mimetype=application/x-truetype-font -c:v mpeg4"))
        ' The same clip is extracted twice. The first run writes DejaVuSans.ttf, and the second
        ' finds that name taken and writes DejaVuSans_1.ttf.
        For Each n In {"DejaVuSans.ttf", "DejaVuSans_1.ttf"}
            Extract()
            ' The written font matches the attached one in size, and the first "?" field of some
            ' handed-on entry names that same file.
            Assert.Equal(New FileInfo(ttf).Length, New FileInfo(Path.Combine(Ui.Work, n)).Length)
            Assert.Contains(Streams_wf_obj, Function(wf) Path.GetFileName(wf.Split("?"c)(0)) = n)
        Next
    End Sub

    <Fact>
    Public Sub Abort_of_the_extraction_removes_its_files_and_hands_none_on()
        Dim clip = Ui.Make_clip("ex_ab.mkv", "-f lavfi -i testsrc=size=320x240:rate=25:duration=2 -f lavfi -i sine=duration=2 -c:v mpeg4 -c:a ac3")
        Ui.Select_source(clip)
        Ui.Run(Sub()
                   Streams_wf_obj.Clear()
                   My.Forms.Form1.Button40.PerformClick()
               End Sub)
        ' Extract and Abort are clicked in one posted action.
        Ui.Post(Sub()
                    My.Forms.Form40.Button4.PerformClick()
                    My.Forms.Form40.Button7.PerformClick()
                End Sub)
        Ui.WaitFor(Function() My.Forms.Form1.Visible)
        Assert.Contains("Process aborted!: Extracting aborted.", Ui.Messages)
        ' No file starting with ex_ab_ remains in Ui.Work, and nothing is handed on.
        Assert.Empty(Directory.GetFiles(Ui.Work, "ex_ab_*"))
        Assert.Empty(Streams_wf_obj)
    End Sub
End Class
