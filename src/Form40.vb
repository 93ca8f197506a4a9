' Lists the streams of the current input file and extracts each checked one into the destination
' folder, mostly by FFmpeg stream copy. On load a grid is filled from source_elements_obj, and the
' checkbox column drives Streams_selected_count. Button4_Click drops the unchecked rows and calls
' Define_extractmaps, which turns each remaining row into an output path and a command fragment,
' choosing the extension through V_ext_check, A_ext_check and Sub_ext_check via the shared field
' ext2. It then runs FFmpeg once for all mapped streams and once more for each font attachment.
' P_closed then calls Zero_file, which either registers the outputs in Streams_wf_obj or, after an
' abort, deletes them, and returns to Form1.
Namespace clever_FFmpeg_GUI
Public Class Form40
    ''' <summary>
    ''' Working extension for the row being processed; Define_extractmaps seeds it with the source
    ''' extension and the extension checks overwrite it.
    ''' </summary>
    Dim ext2 As String = ""
    ''' <summary>
    ''' Accumulated output options for the single main FFmpeg run, reset at the start of each
    ''' Button4_Click.
    ''' </summary>
    Dim extract_maps As String = ""
    ''' <summary>
    ''' V_ext_check picks a raw elementary-stream extension only when this value is 2.
    ''' </summary>
    Public video_stream_export As Integer = 1
    ''' <summary>
    ''' Set by V_ext_check to the number of checked video rows before the Vs_ext dialog is shown.
    ''' </summary>
    Public svs As Integer = 0
    ''' <summary>
    ''' Format option inserted before video outputs; it is cleared only in Button4_Click, so once
    ''' set for one video row it also prefixes later video rows in the same run.
    ''' </summary>
    Dim fmt As String
    ''' <summary>
    ''' Holds one -dump_attachment fragment per font attachment, each run as its own FFmpeg call
    ''' after the main extraction.
    ''' </summary>
    Dim attachment_al As New ArrayList
    ''' <summary>
    ''' One entry per output as "path?type?codec?language?path"; Zero_file reads field 4, the second
    ''' copy of the path.
    ''' </summary>
    Dim files_generated As New List(Of String)
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' &H2000000 is the Win32 composited extended style, which double-buffers the painting
            ' of the form and its child controls to reduce flicker.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property
    Private Sub Form40_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "clever FFmpeg-GUI v" & Me.ProductVersion & "   © by CaldaLia"
        ' form_pos holds "left?top", the format every handler here writes back before switching
        ' forms.
        Me.Location = New Point(form_pos.Split("?")(0), form_pos.Split("?")(1))
        msbx_cf = Me
        Me.BackColor = bg_color_code
        active_form = Me.Name
        caller = 40
        Label26.Text = Show_d(change_destination)
        If HDR_type <> "" Then
            Label24.Text = HDR_type
            Label24.Show()
        End If
        Button4.Hide()
        ' The {0, -15} format left-aligns "Source file:" in a 15-character field so the file name
        ' starts at a fixed column.
        Label20.Text = String.Format("{0, -15}{1}", "Source file:", System.IO.Path.GetFileName(InputVideo))
        Button7.Hide()
        Label5.Hide()
        Get_right_TL()
        DGV_extras()
        Extract_list_reader()
        Label18.Select()
        Dispose_open_forms(active_form)
    End Sub
    Private Sub DGV_extras()
        DataGridView1.RowHeadersVisible = False
        DataGridView1.RowsDefaultCellStyle.BackColor = Color.LightSteelBlue
        DataGridView1.RowsDefaultCellStyle.ForeColor = Color.Black
        DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
    End Sub
    Private Sub Get_right_TL()
        Label22.Text = Form1.Label22.Text
        Label40.Text = Form1.Label40.Text
        Label41.Text = Form1.Label41.Text
        Label42.Text = Form1.Label42.Text
        Label43.Text = Form1.Label43.Text
        Label44.Text = Form1.Label44.Text
    End Sub
    Private Sub P_closed()
        Button7.Hide()
        ' Zero_file must run before Form1 is shown, because it decides whether the new files are
        ' registered or deleted.
        Zero_file()
        form_pos = Me.Left & "?" & Me.Top
        Form1.Show()
    End Sub
    Private Sub Form40_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        form_pos = Me.Left & "?" & Me.Top
        App_stop()
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        form_pos = Me.Left & "?" & Me.Top
        Form1.Show()
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Only sets the shared flags; Zero_file later reads aborted to delete the outputs instead
        ' of registering them.
        aborted_text = "Extracting aborted."
        aborted = 1
    End Sub
    Private Sub Zero_file()
        Dim fna() As String
        Dim fn As String
        If aborted = 0 Then
            For i As Integer = 0 To files_generated.Count - 1
                fna = files_generated(i).Split("?")
                fn = fna(4)
                ' Substring test against the joined list: ".h264" or ".png" gets flag 0, ".srt" or
                ' ".aac" gets flag 1, and a file with no extension also matches because an empty
                ' string is contained.
                If ".h263.h264.h265.m1v.m2v.jpg.bmp.png.txt.ttf".Contains(IO.Path.GetExtension(fn)) Then
                    Streams_wf_obj.Add(fn & "??" & 0 & "?P?0")
                Else
                    Streams_wf_obj.Add(fn & "??" & 0 & "?P?1")
                End If
            Next
            ' Set only on success; after an abort caller keeps its earlier value.
            caller = 99
        Else
            msbx_info = aborted_text & "~Process aborted!~1"
            Show_msbx(msbx_cf)
            For i As Integer = 0 To files_generated.Count - 1
                fna = files_generated(i).Split("?")
                fn = fna(4)
                If System.IO.File.Exists(fn) Then
                    System.IO.File.Delete(fn)
                End If
            Next
        End If
        ' Cleared in both branches so a later run starts with an empty record.
        files_generated.Clear()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from source_elements_obj with every row checked; also used to restore the
    ''' list after a cancelled command preview.
    ''' </summary>
    Private Sub Extract_list_reader()
        DataGridView1.Rows.Clear()
        Dim ix As Integer = -1
        For Each stream In source_elements_obj
            DataGridView1.Rows.Add(1)
            ix += 1
            ' Using the normal back colour as the selection colour keeps a clicked row from
            ' looking highlighted.
            DataGridView1.Rows(ix).DefaultCellStyle.SelectionBackColor = DefaultBackColor
            DataGridView1(0, ix).ToolTipText = "Selected elements are extracted"
            DataGridView1(0, ix).Value = True
            DataGridView1(1, ix).Value = stream.Id
            DataGridView1(2, ix).Value = stream.StreamType
            DataGridView1(3, ix).Value = stream.Codec
            If stream.Bitrate <> "" Then
                DataGridView1(5, ix).Value = stream.Bitrate & " kb/s"
            End If
            DataGridView1(6, ix).Value = stream.Language
            DataGridView1(10, ix).Value = stream.StartTime
            ' Columns: 0 checkbox, 1 id, 2 type, 3 codec, 4 resolution, 5 bitrate, 6 language, 7
            ' attachment file name, 9 frame rate, 10 start time; audio fills no extra column.
            Select Case stream.GetType()
                Case GetType(Video)
                    Dim vts As Video = DirectCast(stream, Video)
                    DataGridView1(4, ix).Value = vts.Resolution
                    DataGridView1(9, ix).Value = vts.Framerate
                Case GetType(Audio)
                Case GetType(Attachment)
                    Dim ast As Attachment = DirectCast(stream, Attachment)
                    If ast.Attachment_fn <> "" Then
                        DataGridView1(7, ix).Value = ast.Attachment_fn
                    End If
                Case GetType(Chapters)
                    ' Chapter rows show no codec; Define_extractmaps recognises them by the type
                    ' column instead.
                    DataGridView1(3, ix).Value = ""
            End Select
        Next
        Label5.Show()
        Streams_selected_count()
    End Sub
    Private Sub Datagridview_Info_show()
        Dim c As String = ""
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            ' Joins the id, type, codec and resolution cells of each row with dashes, one row per
            ' line.
            c &= DataGridView1.Rows(i).Cells(1).Value & "-" & DataGridView1.Rows(i).Cells(2).Value & "-" & DataGridView1.Rows(i).Cells(3).Value & "-" & DataGridView1.Rows(i).Cells(4).Value & "-" & vbCrLf
        Next
        MessageBox.Show(c)
    End Sub
    Friend Class Fn_list
        Friend Property Filename() As String
        Friend Property StreamType() As String
        Friend Property Codec() As String
        Friend Property Language() As String
    End Class
    ''' <summary>
    ''' ByRef count of checked video rows, handed to V_ext_check for the Vs_ext dialog.
    ''' </summary>
    Private Sub Define_extractmaps(ByRef selected_vid_streams As Integer)
        Dim fn_name As String
        Dim fn_lang As String
        ' One instance is reused for every row and only its Codec is filled.
        Dim nF As New Fn_list
        Dim lngf As String = ""
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1(0, i).Value = True Then
                ' Each row starts from the source's extension, which a check below may change.
                ext2 = IO.Path.GetExtension(InputVideo)
                fn_name = System.IO.Path.GetFileNameWithoutExtension(InputVideo)
                nF.Codec = DataGridView1(3, i).Value.ToString.Trim
                Select Case DataGridView1(2, i).Value.ToString.Trim
                    Case "Video"
                        V_ext_check(nF.Codec, selected_vid_streams)
                        ' Video and subtitle names carry "_id" and audio and subtitle names also
                        ' ".language", e.g. movie.mkv, audio id 1, aac, eng gives movie_1.eng.aac.
                        lngf = "_" & DataGridView1(1, i).Value.ToString
                    Case "Audio"
                        A_ext_check(nF.Codec)
                        lngf = "_" & DataGridView1(1, i).Value.ToString
                        If Not DataGridView1(6, i).Value = "" Then
                            lngf = lngf & "." & DataGridView1(6, i).Value
                        End If
                    Case "Subtitle"
                        Sub_ext_check(nF.Codec)
                        lngf = "_" & DataGridView1(1, i).Value.ToString
                        If Not DataGridView1(6, i).Value = "" Then
                            lngf = lngf & "." & DataGridView1(6, i).Value
                        End If
                    Case "Attachment"
                        ' An attachment with a stored file name keeps that name, extension
                        ' included, so no suffix or extension is added.
                        If IO.Path.GetFileName(DataGridView1(7, i).Value) <> "" Then
                            fn_name = IO.Path.GetFileName(DataGridView1(7, i).Value)
                            lngf = ""
                            ext2 = ""
                        Else
                            lngf = "_" & DataGridView1(1, i).Value.ToString
                            ' Other attachment codecs keep the source extension from above.
                            Select Case DataGridView1(3, i).Value.ToString.ToLower
                                Case "mjpeg"
                                    ext2 = ".jpg"
                                Case "png"
                                    ext2 = ".png"
                            End Select
                        End If
                End Select
                'CHAPTERS
                If DataGridView1(2, i).Value = "Chapters" Then
                    fn_lang = IO.Path.Combine(destination_folder, fn_name & "_chapters.txt")
                    Out_file_check(fn_lang)
                    lngf = """" + fn_lang + """"
                    ' Chapters need no -map; the ffmetadata muxer writes the input's metadata and
                    ' chapters as text.
                    extract_maps &= " -f ffmetadata " & lngf
                Else
                    'OTHER CODECS
                    fn_lang = IO.Path.Combine(destination_folder, fn_name & lngf & ext2)
                    Out_file_check(fn_lang)
                    lngf = """" + fn_lang + """"
                    Select Case DataGridView1(2, i).Value.ToString.Trim
                        Case "Video"
                            ' Raw elementary-stream extensions get only fmt; other video
                            ' containers also get writing_app before the path.
                            If ".h263.h264.h265.m1v.m2v".Contains(ext2.ToLower) Then
                                extract_maps &= " -map 0:" & DataGridView1(1, i).Value.ToString.Trim & "  -c copy " & fmt & lngf
                            Else
                                extract_maps &= " -map 0:" & DataGridView1(1, i).Value.ToString.Trim & "  -c copy " & fmt & writing_app & " " & lngf
                            End If
                        Case "Audio"
                            extract_maps &= " -map 0:" & DataGridView1(1, i).Value.ToString.Trim & "  -c copy " & lngf
                        Case "Subtitle"
                            If DataGridView1(3, i).Value = "mov_text" Then
                                ' mov_text cannot be copied into an .srt file, so it is re-encoded
                                ' with the srt encoder; every other subtitle is copied.
                                extract_maps &= " -map 0:" & DataGridView1(1, i).Value.ToString.Trim & "  -c srt " & lngf
                            Else
                                extract_maps &= " -map 0:" & DataGridView1(1, i).Value.ToString.Trim & "  -c copy " & lngf
                            End If
                        Case "Attachment"
                            Select Case DataGridView1(3, i).Value
                                Case "mjpeg", "png"
                                    extract_maps &= " -map 0:" & DataGridView1(1, i).Value.ToString.Trim & "  -c copy " & lngf
                                Case "ttf"
                                    ' Fonts are not mapped into the main run; they are dumped
                                    ' later by separate FFmpeg calls using this input option.
                                    attachment_al.Add(" -dump_attachment:" & DataGridView1(1, i).Value.ToString.Trim & " " & Chr(34) & fn_lang & Chr(34))
                            End Select
                    End Select
                End If
                '
                files_generated.Add(fn_lang & "?" & DataGridView1(2, i).Value & "?" & DataGridView1(3, i).Value & "?" & DataGridView1(6, i).Value & "?" & fn_lang)
            End If
        Next
    End Sub
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Dim columnIndex = e.ColumnIndex
        Dim Index = e.RowIndex
        ' Committing at once makes the checkbox's new value visible to Streams_selected_count;
        ' without it the cell keeps its old value until the edit ends.
        Me.DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        If columnIndex = 0 Then
            Streams_selected_count()
        End If
    End Sub
    Private Sub Streams_selected_count()
        Button4.Hide()
        Dim selected_stream_count As Integer = 0
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1(0, i).Value = True Then
                selected_stream_count += 1
            End If
        Next
        ' Extraction can start only with at least one row checked; a partial selection leaves
        ' Button8's text unchanged.
        If selected_stream_count > 0 Then
            Button4.Show()
        End If
        If selected_stream_count = DataGridView1.Rows.Count Then
            Button8.Text = "None"
        End If
        If selected_stream_count = 0 Then
            Button8.Text = "All"
        End If
        Label5.Text = "Extracted streams:  " & selected_stream_count.ToString
    End Sub
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If DataGridView1.Rows.Count > 0 Then
            If Button8.Text = "All" Then
                Button8.Text = "None"
                Dim video_count As Integer = 0
                For i As Integer = 0 To DataGridView1.Rows.Count - 1
                    ' "All" checks every row but keeps only the first video row checked, e.g.
                    ' Video, Video, Audio becomes checked, unchecked, checked.
                    DataGridView1(0, i).Value = True
                    If DataGridView1(2, i).Value = "Video" Then
                        video_count += 1
                        If video_count > 1 Then DataGridView1(0, i).Value = False
                    End If
                Next
            Else
                Button8.Text = "All"
                For i As Integer = 0 To DataGridView1.Rows.Count - 1
                    DataGridView1(0, i).Value = False
                Next
            End If
            Streams_selected_count()
        End If
    End Sub
    Private Sub V_ext_check(ByRef codec As String, selected_vid_streams As Integer)
        ' Substring test on the codec name; a match opens the Vs_ext dialog, whose choice is read
        ' back through video_stream_export.
        If "h263 h264 hevc mpeg1video mpeg2video".Contains(codec) Then
            svs = selected_vid_streams
            form_pos = Me.Left & "?" & Me.Top
            ' ShowDialog blocks until the dialog closes, so video_stream_export is read after the
            ' user has chosen.
            Vs_ext.ShowDialog(Me)
            Dim vs_ext_visible As Boolean = Vs_ext.Visible
            Do While vs_ext_visible
            Loop
            ' Without export mode 2 ext2 stays the source extension; mpeg1video and mpeg2video
            ' also set fmt to the rawvideo muxer.
            Select Case True
                Case codec.Split("?")(0) = "h263" And video_stream_export = 2
                    ext2 = ".h263"
                Case codec.Split("?")(0) = "h264" And video_stream_export = 2
                    ext2 = ".h264"
                Case codec.Split("?")(0) = "hevc" And video_stream_export = 2
                    ext2 = ".h265"
                Case codec.Split("?")(0) = "mpeg1video" And video_stream_export = 2
                    ext2 = ".m1v"
                    fmt = " -f rawvideo "
                Case codec.Split("?")(0) = "mpeg2video" And video_stream_export = 2
                    ext2 = ".m2v"
                    fmt = " -f rawvideo "
            End Select
        End If
        ' Any extension contained in the list, e.g. ".mpeg" or ".mpv", is written as ".mpg"; an
        ' empty source extension also matches and becomes ".mpg".
        If ".mpeg.mpeg1.mpeg2.mpv".Contains(ext2.ToLower) Then
            ext2 = ".mpg"
        End If
    End Sub
    Private Sub A_ext_check(ByRef codec As String)
        ' Picks a container matching the codec: little-endian PCM goes to .wav, big-endian PCM to
        ' .caf, and any codec not listed goes to .mka.
        Select Case codec
            Case "atrac3", "pcm_s16le", "pcm_s24le", "pcm_s32le"
                ext2 = ".wav"
            Case "pcm_s16be", "pcm_s24be", "pcm_s32be"
                ext2 = ".caf"
            Case "pcm_bluray"
                ext2 = ".m2ts"
            Case "vorbis", "opus"
                ext2 = ".oga"
            Case "truehd"
                ext2 = ".thd"
            Case "ac3", "mp1", "mp2", "mp3", "aac", "flac", "dts", "eac3"
                ext2 = "." & codec
            Case Else
                ext2 = ".mka"
        End Select
    End Sub
    Private Sub Sub_ext_check(ByRef codec As String)
        ' With no Case Else an unlisted subtitle codec keeps the source extension set in
        ' Define_extractmaps.
        Select Case codec
            Case "webvtt"
                ext2 = ".vtt"
            Case "hdmv_pgs_subtitle"
                ext2 = ".sup"
            Case "mov_text", "subrip"
                ext2 = ".srt"
            Case "ass"
                ext2 = ".ass"
            Case "ssa"
                ext2 = ".ssa"
            Case "dvd_subtitle", "dvb_subtitle", "dvb_teletext"
                ext2 = ".mkv"
        End Select
    End Sub
    Private Async Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Button4.Hide()
        Button6.Hide()
        Button8.Hide()
        Button4.DialogResult = DialogResult.OK
        Dim itsoffset As String = ""
        Dim ff_cmd As String
        extract_maps = ""
        fmt = ""
        DataGridView1.Enabled = False

        Dim selected_vid_streams As Integer = 0
        ' Counted before unchecked rows are removed; the count only reaches the Vs_ext dialog
        ' through V_ext_check.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1(2, i).Value = "Video" Then
                If DataGridView1(0, i).Value = True Then
                    selected_vid_streams += 1
                End If
            End If
        Next
        ' Removes backwards so deleting a row does not shift the indices still to be visited.
        For i As Integer = DataGridView1.Rows.Count - 1 To 0 Step -1
            If DataGridView1(0, i).Value = False Then
                DataGridView1.Rows.RemoveAt(i)
                Continue For
            End If
            If DataGridView1(2, i).Value = "Video" Then
                ' A checked video row with start time 1.5 gives "-itsoffset -1.5 ", which shifts
                ' the input timestamps back by 1.5 s; going downwards, the lowest-index checked
                ' video row sets the final value.
                If Val(DataGridView1(10, i).Value) > 0 Then
                    itsoffset = "-itsoffset -" & DataGridView1(10, i).Value & " "
                End If
            End If
        Next
        Define_extractmaps(selected_vid_streams)
        ' With only font attachments selected no main run is needed, so control jumps to the
        ' attachment loop.
        If extract_maps = "" Then GoTo no_extraction
        ff_cmd = " -analyzeduration 100000000 -probesize 100000000 -y -fflags +genpts " & itsoffset & " -i " & Chr(34) & InputVideo & Chr(34) & extract_maps

        If show_cmd = 1 Then
            If MessageBox.Show("FFmpeg.exe " & ff_cmd, "FFmpeg Command Line", MessageBoxButtons.OKCancel) = DialogResult.Cancel Then
                ' Nothing was written: the list is shown again as at the start.
                files_generated.Clear()
                attachment_al.Clear()
                Extract_list_reader()
                DataGridView1.Enabled = True
                Button6.Show()
                Button8.Show()
                Exit Sub
            End If
        End If
        Button7.Show()
        ' Button7 stays visible while this run is awaited so the user can abort it.
        Await Myproc_Doit(ProgressBar1, Label1, Label3, dursecms, ff_cmd, "F40EX?", msbx_cf)
        'EXTRACTING ATTACHMENT
no_extraction:
        If attachment_al.Count > 0 Then
            For ik As Integer = 0 To attachment_al.Count - 1
                ' -dump_attachment is an input option, so it is placed before -i; each font gets
                ' its own run.
                ff_cmd = " -y" & attachment_al(ik) & " -i " & Chr(34) & InputVideo & Chr(34)
                Await Myproc_Doit(ProgressBar1, Label1, Label3, dursecms, ff_cmd, "F40EX?", msbx_cf)
            Next
        End If
        '
        DataGridView1.Enabled = True
        Button6.Show()
        Button8.Show()
        ' Registers or deletes the outputs depending on aborted and returns to Form1.
        P_closed()
    End Sub
End Class
End Namespace
