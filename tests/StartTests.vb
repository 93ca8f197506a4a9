''' <summary>
''' The start: Form0 checks the FFmpeg folder, Form2 analyses the source and Form1 shows it.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Form0_goes_on_to_source_selection_when_the_three_tools_are_found()
        ' Start runs only once per process; it points ffmpeg_path at stubs/ffmpeg, which is why
        ' the tools are found here.
        Ui.Start()
        Ui.Run(Sub() My.Forms.Form0.Show())
        ' WaitFor answers any message boxes while it polls, and throws after 60 seconds if Form2
        ' never appears.
        Ui.WaitFor(Function() My.Forms.Form2.Visible)
        ' Disposing on the UI thread lets the next test get a fresh Form0 from My.Forms.
        Ui.Run(Sub() My.Forms.Form0.Dispose())
    End Sub

    <Fact>
    Public Sub Form0_asks_for_the_folder_when_the_tools_are_missing()
        Ui.Start()
        ' The folder is created empty under Work, so none of the three tools can be found in it.
        Dim empty As String = Directory.CreateDirectory(Path.Combine(Ui.Work, "no_tools")).FullName
        Ui.Run(Sub()
                   My.Settings.ffmpeg_path = empty
                   My.Forms.Form0.Show()
               End Sub)
        Try
            Assert.True(Ui.Get(Function() My.Forms.Form0.Button9.Visible AndAlso My.Forms.Form0.Label1.Text.StartsWith("Static builds")))
            Assert.Equal(0, Ui.Open_count(Of Form2)())
            ' A folder chosen without them: the prompt comes again, and nothing goes on.
            Ui.Messages.Clear()
            ' Each form the poll finds while the prompt is open gets the same empty folder.
            Ui.Dialogs = Sub(f) Ui.Choose_folder(f, empty)
            ' Post rather than Run, because the click opens a modal dialog and Invoke would block
            ' until it closed.
            Ui.Post(Sub() My.Forms.Form0.Button9.PerformClick())
            Ui.WaitFor(Function() Ui.Messages.Any(Function(m) m.StartsWith("Files missing")) AndAlso My.Forms.Form0.Button9.Visible)
            Assert.True(Ui.Get(Function() My.Forms.Form0.Label1.Text.StartsWith("Static builds") AndAlso My.Forms.Form0.LinkLabel1.Visible))
            Assert.DoesNotContain(Ui.Messages, Function(m) m.StartsWith("FFmpeg found."))
            Assert.Equal(0, Ui.Open_count(Of Form2)())
        Finally
            Ui.Dialogs = Nothing
            Ui.Run(Sub()
                       My.Forms.Form0.Dispose()
                       ' Restores the stub folder so later tests find the tools again.
                       My.Settings.ffmpeg_path = Path.Combine(Ui.Repo, "stubs", "ffmpeg")
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub Form2_analyses_a_clip_and_Form1_shows_its_facts()
        ' Calls the ffmpeg on PATH, not the stubs, to make a 2-second 320x240 clip at 25 fps with
        ' a sine audio track.
        Dim clip As String = Ui.Make_clip("start_av.mkv", "-f lavfi -i testsrc=size=320x240:rate=25:duration=2 -f lavfi -i sine=duration=2 -c:v mpeg4 -c:a ac3")
        Ui.Select_source(clip)
        Dim streams = Ui.Get(Function() source_elements_obj.ToList())
        Assert.Equal({"Video:0", "Audio:1"}, streams.Select(Function(s) s.StreamType & ":" & s.Id))
        Assert.IsType(Of Video)(streams(0))
        Assert.IsType(Of Audio)(streams(1))
        ' A 2-second clip gives durations near 2000, and the range allows 100 either side.
        Assert.All(streams, Sub(s) Assert.InRange(Val(s.Duration), 1900, 2100))
        Assert.Equal("320x240", DirectCast(streams(0), Video).Resolution)
        Assert.StartsWith("00:00:02.0", Ui.Get(Function() My.Forms.Form1.Label40.Text))
        Assert.Equal({"25 fps", "320x240", "Progressive"},
                     Ui.Get(Function() {My.Forms.Form1.Label41.Text, My.Forms.Form1.Label42.Text, My.Forms.Form1.Label43.Text}))
        ' The audio stream's Id 1 appears here followed by a comma.
        Assert.Equal("1,", A_streams)
    End Sub
End Class
