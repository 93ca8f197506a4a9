''' <summary>
''' Multiplex (issue 7): Form1 opens Form7, which muxes the ticked streams with the chapters of
''' Chapters_form and the attachments of Mux_att into one .mkv.
''' </summary>
Public Class MultiplexTests
    Implements IDisposable

    ''' <summary>
    ''' Runs before each test, because xUnit builds a new instance of the class for every test.
    ''' </summary>
    Public Sub New()
        Ui.Start()
    End Sub

    ' Each job ends on the main screen; the next test starts with no screen open.
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub() Dispose_open_forms(""))
    End Sub

    ''' <summary>Chapter state cleared, Form7 opened from Form1 (after Select_source).</summary>
    Private Sub Open_form7()
        ' The chapter globals are reset before Form7 opens, so a chapters_type of "C", "E" or "F"
        ' left by an earlier test cannot carry into this one.
        Ui.Run(Sub()
                   chapters_type = ""
                   chapters_activated = 0
                   Chapters_Source = ""
                   My.Forms.Form1.Button7.PerformClick()
               End Sub)
        Ui.WaitFor(Function() My.Forms.Form7.Visible)
    End Sub

    ''' <summary>A video + audio clip made the source, with no files waiting.</summary>
    Private Sub Open_form7(clip As String)
        Ui.Select_source(clip)
        ' Emptying Streams_wf_obj drops files an earlier job left waiting, so Form7 lists only the
        ' source's streams.
        Ui.Run(Sub() Streams_wf_obj.Clear())
        Open_form7()
    End Sub

    ''' <summary>Clicks Multiplex and waits for Form1; returns ffprobe's answer on the output.</summary>
    Private Function Mux(entries As String) As String
        ' The expected output is worked out before the click: the source's base name plus
        ' "_muxed.mkv" inside destination_folder, with forward slashes for ffprobe.
        Dim out As String = Ui.Get(Function() Path.Combine(destination_folder, Path.GetFileNameWithoutExtension(InputVideo) & "_muxed.mkv")).Replace("\", "/")
        Ui.Run(Sub() My.Forms.Form7.Button4.PerformClick())
        Ui.WaitFor(Function() My.Forms.Form1.Visible)
        Dim p = Process.Start(New ProcessStartInfo("ffprobe", "-v error " & entries & " -of csv=p=0 """ & out & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' With csv p=0, ffprobe gives one line per stream or chapter. Carriage returns are removed
        ' so the expected strings need only LF line ends.
        Dim res As String = p.StandardOutput.ReadToEnd().Replace(vbCr, "")
        p.WaitForExit()
        Return res
    End Function

    Private Function Av_clip(name As String, Optional extra As String = "") As String
        ' The extra arguments land between the inputs and the codec options, so callers can add
        ' inputs, maps, attachments or metadata. Both streams last 3 s, which bounds the chapter
        ' times in the chapter tests.
        Return Ui.Make_clip(name, "-f lavfi -i testsrc=size=320x240:rate=25:duration=3 -f lavfi -i sine=duration=3 " & extra & " -c:v mpeg4 -c:a ac3")
    End Function

    <Fact>
    Public Sub Muxes_the_video_and_two_audio_streams_one_of_them_extracted_by_Form40()
        Dim clip As String = Av_clip("mux_av.mkv")
        Ui.Select_source(clip)
        ' Form40 extracts the audio stream only and hands the file on to the next screen.
        Ui.Run(Sub()
                   Streams_wf_obj.Clear()
                   My.Forms.Form1.Button40.PerformClick()
                   ' Unticking the first cell of row 0 leaves only the audio for Form40 to
                   ' extract.
                   My.Forms.Form40.DataGridView1(0, 0).Value = False
               End Sub)
        Ui.Post(Sub() My.Forms.Form40.Button4.PerformClick())
        Ui.WaitFor(Function() My.Forms.Form1.Visible)
        ' A font first in the waiting list, as Form40 hands one on: left unticked, it must not be an -i input.
        Dim ttf As String = Path.Combine(Ui.Work, "wait.ttf")
        File.Copy("/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf", ttf, True)
        ' The font goes to the front of the waiting list in the same "??0?P?0" form as the entries
        ' Form40 hands on.
        Ui.Run(Sub() Streams_wf_obj.Insert(0, ttf & "??0?P?0"))
        Open_form7()
        ' Four rows: the source's two streams, the extracted audio and the font.
        Assert.Equal(4, Ui.Get(Function() My.Forms.Form7.DataGridView1.Rows.Count))
        ' Only three streams reach the output because the font is unticked. The trailing comma
        ' comes from the final line feed.
        Assert.Equal("video,audio,audio,", Mux("-show_entries stream=codec_type").Replace(vbLf, ","))
        ' The mux empties the waiting list.
        Assert.Empty(Streams_wf_obj)
        ' Ticked, it is attached with its mimetype.
        File.Delete(Path.Combine(Ui.Work, "mux_av_muxed.mkv"))
        Ui.Run(Sub() Streams_wf_obj.Add(ttf & "??0?P?0"))
        Open_form7()
        ' With only the font waiting, row 2 is the font row, and ticking it makes the font an
        ' attachment.
        Ui.Run(Sub() My.Forms.Form7.DataGridView1(0, 2).Value = True)
        Assert.Equal("video,audio,attachment,application/x-truetype-font,", Mux("-show_entries stream=codec_type:stream_tags=mimetype").Replace(vbLf, ","))
    End Sub

    <Fact>
    Public Sub Chapters_made_by_hand_refuse_bad_times_and_are_muxed()
        Open_form7(Av_clip("mux_chp.mkv"))
        Ui.Run(Sub() My.Forms.Form7.Button1.PerformClick())
        Ui.WaitFor(Function() My.Forms.Chapters_form.Visible)
        ' The helper types a time into MaskedTextBox1 and clicks Button1, as a user adding one
        ' chapter would.
        Dim add = Sub(t As String)
                      Ui.Post(Sub()
                                  My.Forms.Chapters_form.MaskedTextBox1.Text = t
                                  My.Forms.Chapters_form.Button1.PerformClick()
                              End Sub)
                      Ui.WaitFor(Function() True)
                  End Sub
        ' A chapter added, then the file dialog cancelled: the list starts anew, without it.
        add("000001")
        ' Passing Nothing to Choose_file makes it click Cancel on the file dialog.
        Ui.Dialogs = Sub(f) Choose_file(f, Nothing)
        Try
            Ui.Post(Sub() My.Forms.Chapters_form.Button5.PerformClick())
            Ui.WaitFor(Function() My.Forms.Chapters_form.RichTextBox1.Text = "")
        Finally
            Ui.Dialogs = Nothing
        End Try
        Ui.Messages.Clear()
        ' Trace: 000009 lies past the 3 s clip and gives the first message. The first 000001 is
        ' accepted, and the repeated 000001 is not later than the last chapter, which gives the
        ' second message. 000002 is accepted, so exactly two messages appear.
        For Each t In {"000009", "000001", "000001", "000002"}
            add(t)
        Next
        Assert.Equal(2, Ui.Messages.Count)
        Assert.Contains("greater than stream duration", Ui.Messages(0))
        Assert.Contains("smaller or equal", Ui.Messages(1))
        Ui.Run(Sub()
                   My.Forms.Chapters_form.Button2.PerformClick()
                   My.Forms.Chapters_form.Button8.PerformClick()
               End Sub)
        ' Hand-made chapters leave chapters_type "C".
        Assert.Equal("C", chapters_type)
        ' The muxed file starts chapters at 0, 1 and 2 s: a chapter at 0 comes along with the two
        ' accepted times.
        Assert.Equal("0.000000" & vbLf & "1.000000" & vbLf & "2.000000" & vbLf, Mux("-show_entries chapter=start_time"))
    End Sub

    <Fact>
    Public Sub Takes_an_external_chapter_file()
        Dim chp As String = Path.Combine(Ui.Work, "ext_chapters.txt")
        ' The file holds one chapter from 0 to 1500 ms on a 1/1000 time base, titled Outer.
        File.WriteAllText(chp, ";FFMETADATA1" & vbLf & "[CHAPTER]" & vbLf & "TIMEBASE=1/1000" & vbLf & "START=0" & vbLf & "END=1500" & vbLf & "title=Outer" & vbLf)
        Open_form7(Av_clip("mux_ext.mkv"))
        Ui.Run(Sub() My.Forms.Form7.Button1.PerformClick())
        Ui.WaitFor(Function() My.Forms.Chapters_form.Visible)
        Ui.Dialogs = Sub(f) Choose_file(f, chp)
        Try
            Ui.Post(Sub() My.Forms.Chapters_form.Button5.PerformClick())
            ' chapters_type becomes "F" once the chosen file has been taken.
            Ui.WaitFor(Function() chapters_type = "F")
        Finally
            Ui.Dialogs = Nothing
        End Try
        Ui.Run(Sub() My.Forms.Chapters_form.Button8.PerformClick())
        Assert.Equal("Outer" & vbLf, Mux("-show_entries chapter_tags=title"))
    End Sub

    ''' <summary>Answers a file dialog of Mono: types the path in its name box and clicks Open; with no path, clicks Cancel.</summary>
    Private Sub Choose_file(f As Form, file As String)
        Dim ctl As New List(Of Control)
        ' The recursive walk collects every control of the dialog, nested ones included, because
        ' the name box and buttons sit inside containers.
        Dim walk As Action(Of Control) = Sub(c)
                                             ctl.Add(c)
                                             For Each k As Control In c.Controls
                                                 walk(k)
                                             Next
                                         End Sub
        walk(f)
        ' The last drop-down ComboBox found in the walk is taken as the file-name box.
        Dim box = ctl.OfType(Of ComboBox)().LastOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
        ' The "&" is stripped because button texts may carry a mnemonic marker. The button looked
        ' for is Cancel when no file is given and Open otherwise.
        Dim ok = ctl.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = If(file Is Nothing, "Cancel", "Open"))
        ' If either control is missing, nothing is clicked, so the handler leaves other kinds of
        ' dialog alone.
        If box Is Nothing Or ok Is Nothing Then Exit Sub
        If file IsNot Nothing Then box.Text = file
        ok.PerformClick()
    End Sub

    <Fact>
    Public Sub Uses_the_source_chapters()
        Dim meta As String = Path.Combine(Ui.Work, "src_meta.txt")
        File.WriteAllText(meta, ";FFMETADATA1" & vbLf & "[CHAPTER]" & vbLf & "TIMEBASE=1/1000" & vbLf & "START=0" & vbLf & "END=1000" & vbLf & "title=Inner" & vbLf)
        ' The third input supplies only metadata. The two -map options keep video and audio, and
        ' -map_chapters 2 copies the Inner chapter into the source.
        Open_form7(Av_clip("mux_own.mkv", "-f ffmetadata -i """ & meta & """ -map 0 -map 1 -map_chapters 2"))
        ' chp_found = 1 shows that Form7 found the source's chapter.
        Assert.Equal(1, Ui.Get(Function() My.Forms.Form7.chp_found))
        Ui.Run(Sub() My.Forms.Form7.Button1.PerformClick())
        Ui.WaitFor(Function() My.Forms.Chapters_form.Visible)
        Ui.Run(Sub() My.Forms.Chapters_form.Button8.PerformClick())
        ' Closing Chapters_form without editing keeps the source chapters, marked by chapters_type
        ' "E".
        Assert.Equal("E", chapters_type)
        Assert.Equal("Inner" & vbLf, Mux("-show_entries chapter_tags=title"))
    End Sub

    <Fact>
    Public Sub Attaches_an_image_and_a_font()
        ' A single 64x64 frame saved as a PNG image.
        Dim png As String = Ui.Make_clip("att.png", "-f lavfi -i testsrc=size=64x64 -frames:v 1")
        Dim ttf As String = Path.Combine(Ui.Work, "att.ttf")
        File.Copy("/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf", ttf, True)
        ' The source carries a picture too, which is mapped as a stream and counts among no attachments.
        Open_form7(Av_clip("mux_att.mkv", "-attach """ & png & """ -metadata:s:t mimetype=image/png"))
        Ui.Post(Sub() My.Forms.Form7.Button2.PerformClick())
        Ui.WaitFor(Function() My.Forms.Mux_att.Visible)
        Ui.Run(Sub()
                   For Each fn In {png, ttf}
                       Dim e As New DragEventArgs(New DataObject(DataFormats.FileDrop, {fn}), 0, 0, 0, DragDropEffects.All, DragDropEffects.All)
                       ' OnDragDrop is protected on Control, so it is invoked through reflection
                       ' with a FileDrop data object, one file per call.
                       GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(My.Forms.Mux_att, {e})
                   Next
                   My.Forms.Mux_att.Button1.PerformClick()
               End Sub)
        ' In a Label, "&&" displays one ampersand.
        Assert.Equal("Image && Font", Ui.Get(Function() My.Forms.Form7.Label19.Text))
        ' Matroska gives an image attachment back as a picture stream.
        Assert.Equal("mpeg4" & vbLf & "ac3" & vbLf & "png,att.png,image/png" & vbLf & "png,att.png,image/png" & vbLf & "ttf,att.ttf,application/x-truetype-font" & vbLf,
                     Mux("-show_entries stream=codec_name:stream_tags=filename,mimetype"))
    End Sub

    <Fact>
    Public Sub Chapters_preview_starts_ffplay_at_the_chosen_time()
        ' The third input adds a second audio stream. The maps give the video index 0 and the
        ' audio streams 1 and 2.
        Open_form7(Av_clip("mux_pvw.mkv", "-f lavfi -i sine=frequency=880:duration=3 -map 0 -map 1 -map 2"))
        Ui.Run(Sub() My.Forms.Form7.Button1.PerformClick())
        Ui.WaitFor(Function() My.Forms.Chapters_form.Visible)
        ' The Pvw_start handler sets the start time to 2 s and picks "2" in DomainUpDown1, which
        ' become -ss 00:00:02 and -ast 2.
        Ui.Dialogs = Sub(f)
                         If TypeOf f Is Pvw_start Then
                             DirectCast(f, Pvw_start).MaskedTextBox1.Text = "000002"
                             DirectCast(f, Pvw_start).DomainUpDown1.SelectedItem = "2"
                             DirectCast(f, Pvw_start).Button1.PerformClick()
                         End If
                     End Sub
        Try
            Ui.Post(Sub() My.Forms.Chapters_form.Button6.PerformClick())
            ' A nonzero ProcessId1 marks that the preview process has started.
            Ui.WaitFor(Function() ProcessId1 <> 0)
        Finally
            Ui.Dialogs = Nothing
        End Try
        ' The arguments are read before Open_Processes_check, and Chapters_form must be enabled
        ' again after that check.
        Dim args As String = Ui.Get(Function() Fpl_proc.StartInfo.Arguments)
        Ui.Run(Sub() Open_Processes_check())
        Assert.True(Ui.Get(Function() My.Forms.Chapters_form.Enabled))
        Assert.StartsWith("-ss 00:00:02 -vst 0 -ast 2 ", args)
    End Sub
End Class
