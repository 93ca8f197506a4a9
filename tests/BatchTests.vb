Imports System.Reflection

''' <summary>
''' The batch screen (Form38), opened from Form1 as the program does: tasks are swapped, deleted,
''' run and aborted, a dropped clip copies task 0, and clips are scanned for errors.
''' </summary>
Public Class BatchTests
    Implements IDisposable

    ' The next test starts with no screen open and no task or result left over.
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub()
                   Dispose_open_forms("")
                   BT_open_obj.Clear()
                   Streams_wf_obj.Clear()
               End Sub)
    End Sub

    ''' <summary>A task record as the producers write it (formats.md).</summary>
    Private Shared Function Task(action As String, src As String, args As String, out As String, mux As String, Optional cut As String = "") As String
        ' Fields are joined by "?" as action, source, 2000, arguments, output, mux and cut. The
        ' 2000 goes with the 2 s batch_src.mkv, as the copy made for a 3 s clip carries 3000. The
        ' output path always lies in Ui.Work.
        Return action & "?" & src & "?2000?" & args & "?" & Path.Combine(Ui.Work, out) & "?" & mux & "?" & cut
    End Function

    ''' <summary>
    ''' Both shared lists are emptied and then filled with exactly the given tasks before Form1's
    ''' button is clicked, so the screen opens on these records only. Scan picks Button39 over
    ''' Button38, and the wait returns once Form38 is shown.
    ''' </summary>
    Private Shared Sub Open_batch(scan As Boolean, ParamArray tasks() As String)
        Ui.Select_source(Ui.Make_clip("batch_src.mkv", "-f lavfi -i testsrc=size=160x120:rate=25:duration=2 -f lavfi -i sine=duration=2 -c:v mpeg4 -c:a ac3"))
        Ui.Run(Sub()
                   BT_open_obj.Clear()
                   BT_open_obj.AddRange(tasks)
                   Streams_wf_obj.Clear()
                   If scan Then My.Forms.Form1.Button39.PerformClick() Else My.Forms.Form1.Button38.PerformClick()
               End Sub)
        Ui.WaitFor(Function() My.Forms.Form38.Visible)
    End Sub

    ''' <summary>Drops files on the grid as Windows does: DragEnter decides, then DragDrop.</summary>
    Private Shared Sub Drop(ParamArray files() As String)
        Ui.Run(Sub()
                   Dim f = My.Forms.Form38
                   ' The effect starts at None, so DragDrop is invoked only after DragEnter has
                   ' set an effect, which is how the grid accepts or turns down the files.
                   Dim e As New DragEventArgs(New DataObject(DataFormats.FileDrop, files), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
                   Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
                   ' Both handlers are private, so they are reached by reflection, with the grid
                   ' as sender as in a real drop.
                   GetType(Form38).GetMethod("ThisForm_DragEnter", flags).Invoke(f, {f.DataGridView1, e})
                   If e.Effect <> DragDropEffects.None Then GetType(Form38).GetMethod("ThisForm_DragDrop", flags).Invoke(f, {f.DataGridView1, e})
               End Sub)
    End Sub

    Private Shared Sub Execute()
        Ui.Run(Sub() My.Forms.Form38.Button4.PerformClick())
    End Sub

    <Fact>
    Public Sub Two_tasks_are_swapped_by_Idx_one_deleted_and_the_other_run()
        Dim src = Path.Combine(Ui.Work, "batch_src.mkv")
        Dim audio = Task("Audio ---> aac", src, "-i """ & src & """ -map 0:1 -c:a aac", "swap_aac.m4a", "1")
        Dim remux = Task("Simple remux", src, "-i """ & src & """ -map 0 -c copy", "swap_remux.mkv", "0", "00:00:00.000-00:00:01.000")
        Open_batch(False, audio, remux)
        Ui.Run(Sub()
                   Dim g = My.Forms.Form38.DataGridView1
                   ' Column 1 holds the Idx: giving row 0 the value 1 and row 1 the value 0 makes
                   ' Button2 rebuild the list with the two tasks in swapped order.
                   g(1, 0).Value = 1
                   g(1, 1).Value = 0
                   My.Forms.Form38.Button2.PerformClick()
               End Sub)
        ' The records rebuilt from the grid are the ones added, every field in its place.
        Assert.Equal({remux, audio}, Ui.Get(Function() BT_open_obj.ToArray()))
        ' After the swap, row 1 is the audio task and only it is unchecked. The single row left
        ' after Button18 is that task, so the checked row is the one deleted.
        Ui.Run(Sub() My.Forms.Form38.DataGridView1(0, 1).Value = False)
        Ui.Post(Sub() My.Forms.Form38.Button18.PerformClick())
        Ui.WaitFor(Function() My.Forms.Form38.DataGridView1.Rows.Count = 1)
        Assert.Equal({audio}, Ui.Get(Function() BT_open_obj.ToArray()))
        Execute()
        ' An audio task hands nothing on, so the source's main screen comes back.
        Ui.WaitFor(Function() My.Forms.Form1.Visible)
        Assert.True(New FileInfo(Path.Combine(Ui.Work, "swap_aac.m4a")).Length > 0)
        ' The remux task was deleted before the run, so its output never appears.
        Assert.False(File.Exists(Path.Combine(Ui.Work, "swap_remux.mkv")))
        Assert.Empty(BT_open_obj)
        Assert.Equal(99, caller)
    End Sub

    <Fact>
    Public Sub Abort_stops_the_run_removes_the_partial_output_and_keeps_the_task()
        Dim src = Path.Combine(Ui.Work, "batch_src.mkv")
        ' ffmpeg's -re reads the input at its native rate, so copying the 2 s clip takes about 2 s
        ' and leaves time to press Abort.
        Dim slow = Task("Simple remux", src, "-re -i """ & src & """ -map 0 -c copy", "abort_remux.mkv", "0")
        Open_batch(False, slow)
        Execute()
        ' Abort is clicked only once its button shows and a process id is recorded, so it meets a
        ' running task.
        Ui.WaitFor(Function() My.Forms.Form38.Button7.Visible AndAlso ProcessId <> 0)
        Ui.Run(Sub() My.Forms.Form38.Button7.PerformClick())
        ' The output goes once the abort box is answered, after Execute shows again.
        Ui.WaitFor(Function() My.Forms.Form38.Button4.Visible AndAlso Not File.Exists(Path.Combine(Ui.Work, "abort_remux.mkv")))
        Assert.Contains(Ui.Messages, Function(m) m.Contains("Batch processing aborted."))
        ' The aborted task stays in the list and as the grid's single row.
        Assert.Equal({slow}, Ui.Get(Function() BT_open_obj.ToArray()))
        Assert.Equal(1, Ui.Get(Function() My.Forms.Form38.DataGridView1.Rows.Count))
    End Sub

    <Fact>
    Public Sub Cancel_on_the_command_line_lists_the_tasks_again()
        Dim src = Path.Combine(Ui.Work, "batch_src.mkv")
        Dim first = Task("Simple remux", src, "-i """ & src & """ -map 0 -c copy", "cancel_1.mkv", "0")
        Dim second = Task("Simple remux", src, "-i """ & src & """ -map 0 -c copy", "cancel_2.mkv", "0")
        Open_batch(False, first, second)
        Ui.Run(Sub()
                   ' With show_cmd at 1 the run shows its command line first, and the Cancel
                   ' answer set below turns it down. Row 1 is unchecked, so only the first task is
                   ' offered.
                   show_cmd = 1
                   My.Forms.Form38.DataGridView1(0, 1).Value = False
               End Sub)
        Ui.Messages.Clear()
        Ui.Answer = DialogResult.Cancel
        Try
            Ui.Post(Sub() My.Forms.Form38.Button4.PerformClick())
            Ui.WaitFor(Function() Ui.Messages.Any(Function(m) m.StartsWith("FFmpeg Command Line")) AndAlso My.Forms.Form38.Button4.Visible)
        Finally
            ' Answer and show_cmd go back to Yes and 0 even if the wait fails, so later tests meet
            ' the usual prompts.
            Ui.Answer = DialogResult.Yes
            Ui.Run(Sub() show_cmd = 0)
        End Try
        ' After the cancel the grid is enabled again with every row visible, and both records are
        ' unchanged in order and content.
        Assert.True(Ui.Get(Function() My.Forms.Form38.DataGridView1.Enabled AndAlso My.Forms.Form38.DataGridView1.Rows.Cast(Of DataGridViewRow).All(Function(r) r.Visible)))
        Assert.Equal({first, second}, Ui.Get(Function() BT_open_obj.ToArray()))
        ' The first task was cancelled before it ran, so its output does not exist.
        Assert.False(File.Exists(Path.Combine(Ui.Work, "cancel_1.mkv")))
    End Sub

    <Fact>
    Public Sub A_dropped_clip_copies_task_0_and_both_run_on_to_the_mux_screen()
        Dim src = Path.Combine(Ui.Work, "batch_src.mkv")
        Dim remux = Task("Simple remux", src, "-i """ & src & """ -map 0 -c copy", "batch_src_remux.mkv", "0")
        Dim second = Ui.Make_clip("second.mp4", "-f lavfi -i testsrc=size=160x120:rate=25:duration=3 -c:v mpeg4")
        Open_batch(False, remux)
        Drop(second)
        Dim copy = Ui.Get(Function() BT_open_obj(1)).Split("?"c)
        ' The copy takes task 0's action, arguments and mux, with the source swapped for the
        ' dropped clip. It carries 3000 for the clip's 3 s, an output in target_folder named after
        ' the clip with "_remux" and the clip's own extension, and an empty cut.
        Assert.Equal({"Simple remux", second, "3000", "-i """ & second & """ -map 0 -c copy", Path.Combine(target_folder, "second_remux.mp4"), "0", ""}, copy)
        Execute()
        Ui.WaitFor(Function() My.Forms.Form7.Visible)
        Assert.True(File.Exists(Path.Combine(Ui.Work, "batch_src_remux.mkv")))
        ' The second output is looked for in Ui.Work, the folder that the copy's path names
        ' through target_folder.
        Assert.True(New FileInfo(Path.Combine(Ui.Work, "second_remux.mp4")).Length > 0)
        ' Each of the two remuxes hands Streams_wf_obj one entry ending in "??0?B?1", and the run
        ' ends on Form7 rather than the main screen.
        Assert.Equal(2, Streams_wf_obj.Where(Function(s) s.EndsWith("??0?B?1")).Count())
    End Sub

    <Fact>
    Public Sub Scan_mode_writes_the_errors_of_each_dropped_clip()
        Dim good = Ui.Make_clip("scan_good.mkv", "-f lavfi -i testsrc=size=320x240:rate=25:duration=3 -c:v mpeg4")
        Dim bad = Ui.Make_clip("scan_bad.mkv", "-f lavfi -i testsrc=size=320x240:rate=25:duration=3 -c:v mpeg4")
        Dim bytes = File.ReadAllBytes(bad)
        ' Keeping the first two thirds of the bytes by integer division (90000 bytes leave 60000)
        ' cuts the clip short, so the scan has errors to report.
        File.WriteAllBytes(bad, bytes.Take(bytes.Length * 2 \ 3).ToArray())
        Open_batch(True)
        ' GroupBox2 shows in scan mode. That mode accepts drops even though it opened with no
        ' task.
        Assert.True(Ui.Get(Function() My.Forms.Form38.GroupBox2.Visible))
        Drop(good, bad)
        ' Each dropped clip becomes its own "Scan for errors:" task, in drop order.
        Assert.Equal({"Scan for errors:", "Scan for errors:"}, Ui.Get(Function() BT_open_obj.Select(Function(t) t.Split("?"c)(0)).ToArray()))
        Execute()
        Ui.WaitFor(Function() My.Forms.Form7.Visible)
        ' Each scan writes <name>_errors.txt beside the clip. The whole clip's file is empty once
        ' trimmed, and the truncated clip's file is not.
        Assert.Equal("", File.ReadAllText(Path.Combine(Ui.Work, "scan_good_errors.txt")).Trim())
        Assert.NotEqual("", File.ReadAllText(Path.Combine(Ui.Work, "scan_bad_errors.txt")).Trim())
    End Sub

    <Fact>
    Public Sub Opened_with_no_task_the_screen_waits_and_refuses_drops()
        Open_batch(False)
        ' With no task Button4 stays hidden, and a dropped clip adds no task, unlike in scan mode.
        Assert.False(Ui.Get(Function() My.Forms.Form38.Button4.Visible))
        Drop(Path.Combine(Ui.Work, "batch_src.mkv"))
        Assert.Empty(BT_open_obj)
    End Sub
End Class
