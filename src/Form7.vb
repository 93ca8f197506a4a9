Namespace clever_FFmpeg_GUI
''' <summary>
''' Multiplex screen. Each grid row is one stream: column 1 is the input index (0 = source, then
''' the files of Streams_wf_obj in order; empty for a font or picture that goes in with -attach),
''' 2 the stream index inside that input, 7 the file.
''' Chapters_form reads the row DGV_idx (s_v > 0: a video row) and columns 3, 4, 13, 16, 18, 25.
''' </summary>
Public Class Form7
    Public In_file As String = ""
    Public chp_found As Integer = 0
    Public DGV_idx As Integer = 0
    Public s_v As Integer = 0
    Public attachment_image As String = ""
    Public attachment_font As String = ""
    Dim mux_inputs As New List(Of String)
    Dim output1 As String = ""

    Private Sub Form7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "clever FFmpeg-GUI v" & Me.ProductVersion & "   © by CaldaLia"
        Me.Location = New Point(form_pos.Split("?")(0), form_pos.Split("?")(1))
        msbx_cf = Me
        Me.BackColor = bg_color_code
        active_form = Me.Name
        Label26.Text = Show_d(change_destination)
        Button7.Hide()
        In_file = InputVideo
        Label20.Text = String.Format("{0, -15}{1}", "Source file:", System.IO.Path.GetFileName(In_file))
        DGV_extras()
        Mux_list_reader()
        Chp_label()
        Dispose_open_forms(active_form)
    End Sub
    Private Sub DGV_extras()
        DataGridView1.RowHeadersVisible = False
        DataGridView1.RowsDefaultCellStyle.BackColor = Color.LightSteelBlue
        DataGridView1.RowsDefaultCellStyle.ForeColor = Color.Black
        DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Only these columns are shown; the others stay as hidden places.
        Dim shown() As Integer = {0, 1, 2, 3, 4, 5, 6, 7, 13, 16, 18, 25}
        Dim heads() As String = {"Mux", "In", "Idx", "Codec", "Info", "Type", "Lang", "File", "Offset", "FPS", "Duration s", "Resolution"}
        For i As Integer = 1 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(i).Visible = False
            DataGridView1.Columns(i).ReadOnly = True
        Next
        For i As Integer = 0 To shown.Length - 1
            DataGridView1.Columns(shown(i)).HeaderText = heads(i)
            DataGridView1.Columns(shown(i)).Visible = True
        Next
    End Sub
    Private Sub Form7_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        form_pos = Me.Left & "?" & Me.Top
        App_stop()
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        form_pos = Me.Left & "?" & Me.Top
        Form1.Show()
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        aborted_text = "Multiplexing aborted."
        aborted = 1
    End Sub
    ''' <summary>
    ''' Chapters_form lies on this screen; it reads the ticked video row (else the first ticked
    ''' audio row) of the source.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        s_v = 0
        DGV_idx = -1
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1(0, i).Value = True And DataGridView1(1, i).Value = 0 Then
                If DataGridView1(5, i).Value = "Video" And s_v = 0 Then
                    s_v = 1
                    DGV_idx = i
                ElseIf DataGridView1(5, i).Value = "Audio" And DGV_idx = -1 Then
                    DGV_idx = i
                End If
            End If
        Next
        If DGV_idx = -1 Then
            msbx_info = "Tick a video or audio stream of the source first.~Chapters~1"
            Show_msbx(msbx_cf)
            DGV_idx = 0
            Exit Sub
        End If
        Chapters_form.Show()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Mux_att.ShowDialog(Me)
        ' Mux_att disposes itself, and Mono then leaves this owner disabled.
        Me.Enabled = True
    End Sub
    Private Sub Form7_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Chp_label()
    End Sub
    Private Sub Chp_label()
        Select Case True
            Case chapters_activated <> 1
                Label17.Text = "Chapters: None"
            Case chapters_type = "E"
                Label17.Text = "Chapters: Embedded"
            Case Else
                Label17.Text = "Chapters: " & System.IO.Path.GetFileName(Chapters_Source)
        End Select
    End Sub
    ''' <summary>
    ''' One row per stream of the source, then the P and B files of Streams_wf_obj: flag 1 files
    ''' are probed, flag 0 files are one row taken as they are. Chapter text files are taken in
    ''' Chapters_form, not here.
    ''' </summary>
    Private Sub Mux_list_reader()
        DataGridView1.Rows.Clear()
        mux_inputs.Clear()
        chp_found = 0
        If In_file <> "" Then
            mux_inputs.Add(In_file)
            Add_rows(source_elements_obj, 0, In_file)
        End If
        For Each wf In Streams_wf_obj
            Dim fld() As String = wf.Split("?")
            If (fld(3) = "P" Or fld(3) = "B") And IO.Path.GetExtension(fld(0)).ToLower <> ".txt" Then
                Dim raw As New Stream With {.Id = "0", .Codec = IO.Path.GetExtension(fld(0)).TrimStart("."), .StreamType = "Video"}
                If fld(4) <> "1" And ".jpg.bmp.png.ttf".Contains(IO.Path.GetExtension(fld(0)).ToLower) Then
                    ' ffmpeg reads no font as an input: these go in with -attach alone, and take no input number.
                    raw.StreamType = "Attachment"
                    Add_rows(New List(Of Stream) From {raw}, -1, fld(0))
                    Continue For
                End If
                mux_inputs.Add(fld(0))
                If fld(4) = "1" Then
                    Analyze_ns_input = fld(0)
                    Add_rows(Analyze_new_source(Me), mux_inputs.Count - 1, fld(0))
                Else
                    Add_rows(New List(Of Stream) From {raw}, mux_inputs.Count - 1, fld(0))
                End If
            End If
        Next
        Streams_selected_count()
    End Sub
    Private Sub Add_rows(streams As List(Of Stream), inp As Integer, fn As String)
        For Each stream In streams
            If stream.StreamType = "Chapters" Then
                chp_found = 1
                Continue For
            End If
            Dim ix As Integer = DataGridView1.Rows.Add(1)
            ' Attachments taken as they are go in with -attach and are ticked by hand.
            DataGridView1(0, ix).Value = inp >= 0
            If inp >= 0 Then DataGridView1(1, ix).Value = inp
            DataGridView1(2, ix).Value = stream.Id
            DataGridView1(3, ix).Value = stream.Codec
            If stream.Bitrate <> "" Then DataGridView1(4, ix).Value = stream.Bitrate & " kb/s"
            DataGridView1(5, ix).Value = stream.StreamType
            DataGridView1(6, ix).Value = stream.Language
            DataGridView1(7, ix).Value = fn
            DataGridView1(13, ix).Value = stream.StartTime
            ' In seconds, as TimeConversion1 takes it: 2000 ms gives "2".
            DataGridView1(18, ix).Value = (Val(stream.Duration) / 1000).ToString(Globalization.CultureInfo.InvariantCulture)
            If stream.GetType() = GetType(Video) Then
                DataGridView1(16, ix).Value = DirectCast(stream, Video).Framerate
                DataGridView1(25, ix).Value = DirectCast(stream, Video).Resolution
            End If
        Next
    End Sub
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        If e.ColumnIndex = 0 Then
            Streams_selected_count()
        End If
    End Sub
    Private Sub Streams_selected_count()
        Dim selected_stream_count As Integer = 0
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1(0, i).Value = True Then selected_stream_count += 1
        Next
        Button4.Visible = selected_stream_count > 0
        Label5.Text = "Muxed streams:  " & selected_stream_count.ToString
    End Sub
    ''' <summary>
    ''' Copies the ticked streams, the active chapters and the attachments into one Matroska file:
    ''' movie.mp4 gives movie_muxed.mkv in destination_folder.
    ''' </summary>
    Private Async Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim inputs As String = ""
        Dim maps As String = ""
        Dim attach As String = ""
        Dim att_cntr As Integer = 0
        Dim chp_in As String = " -map_chapters -1"
        For i As Integer = 0 To mux_inputs.Count - 1
            inputs &= " -i " & Chr(34) & mux_inputs(i) & Chr(34)
        Next
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1(0, i).Value = True Then
                If DataGridView1(1, i).Value Is Nothing Then
                    attach &= Att_args(DataGridView1(7, i).Value, att_cntr)
                Else
                    maps &= " -map " & DataGridView1(1, i).Value & ":" & DataGridView1(2, i).Value
                    ' Attached pictures (png, mjpeg, bmp) are video streams in the output, not attachments.
                    If DataGridView1(5, i).Value = "Attachment" And Not {"png", "mjpeg", "bmp"}.Contains(DataGridView1(3, i).Value) Then att_cntr += 1
                End If
            End If
        Next
        If chapters_activated = 1 Then
            If chapters_type = "E" Then
                chp_in = " -map_chapters 0"
            ElseIf Chapters_Source <> "" Then
                inputs &= " -i " & Chr(34) & Chapters_Source & Chr(34)
                chp_in = " -map_chapters " & mux_inputs.Count
            End If
        End If
        If attachment_image <> "" Then attach &= Att_args(attachment_image, att_cntr)
        If attachment_font <> "" Then attach &= Att_args(attachment_font, att_cntr)

        output1 = IO.Path.Combine(destination_folder, IO.Path.GetFileNameWithoutExtension(mux_inputs(0)) & "_muxed.mkv")
        Out_file_check(output1)
        Label8.Text = String.Format("{0, -16}{1}", "Target file:", IO.Path.GetFileName(output1))
        Dim ff_cmd As String = " -y" & inputs & maps & chp_in & attach & " -c copy " & writing_app & Chr(34) & output1 & Chr(34)
        If show_cmd = 1 Then
            If MessageBox.Show("FFmpeg.exe " & ff_cmd, "FFmpeg Command Line", MessageBoxButtons.OKCancel) = DialogResult.Cancel Then
                Exit Sub
            End If
        End If
        Button4.Hide()
        Button6.Hide()
        Button7.Show()
        DataGridView1.Enabled = False
        Await Myproc_Doit(ProgressBar1, Label1, Label3, dursecms, ff_cmd, "?", msbx_cf)
        DataGridView1.Enabled = True
        P_closed()
    End Sub
    ''' <summary>
    ''' Matroska needs a mimetype on every attachment; n counts the attachment streams before it.
    ''' </summary>
    Private Function Att_args(fn As String, ByRef n As Integer) As String
        Dim mime As String = "application/x-truetype-font"
        Select Case IO.Path.GetExtension(fn).ToLower
            Case ".png"
                mime = "image/png"
            Case ".jpg"
                mime = "image/jpeg"
            Case ".bmp"
                mime = "image/bmp"
        End Select
        n += 1
        Return " -attach " & Chr(34) & fn & Chr(34) & " -metadata:s:t:" & (n - 1) & " mimetype=" & mime
    End Function
    Private Sub P_closed()
        Button7.Hide()
        Button6.Show()
        If aborted = 0 Then
            ' The muxed files have found their place: they leave the waiting list.
            Dim listed = DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(7).Value)).ToList()
            Streams_wf_obj.RemoveAll(Function(wf) listed.Contains(wf.Split("?")(0)))
        Else
            Aborted_check(output1, msbx_cf)
        End If
        form_pos = Me.Left & "?" & Me.Top
        Form1.Show()
    End Sub
End Class
End Namespace
