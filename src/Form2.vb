Namespace clever_FFmpeg_GUI
''' <summary>
''' Source selection: the chosen video is analysed, the source state filled and Form1 opened.
''' </summary>
Public Class Form2
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "clever FFmpeg-GUI v" & ProductVersion & "   © by CaldaLia"
        Location = New Point(My.Settings.spos_x, My.Settings.spos_y)
        BackColor = bg_color_code
        msbx_cf = Me
        active_form = Name
    End Sub

    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        App_stop()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim OpenFileDialog1 As New OpenFileDialog With {
            .InitialDirectory = source_folder,
            .Title = "Open Source File",
            .Filter = "Video Files|*.flv;*.mp4;*.wmv;*.avi;*.ts;*.m2ts;*.mpg;*.mkv;*.mpeg;*.mxf;*.webm;*.mov;*.mts;*.vob|All Files|*.*"
        }
        ' Cancelling the dialog leaves the current source unchanged.
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then Source_select(OpenFileDialog1.FileName)
    End Sub

    Private Sub Form2_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter
        ' Without an effect set here, Windows Forms refuses the drop and DragDrop never fires.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.All
    End Sub

    Private Sub Form2_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop
        ' Only the first dropped file is used, and any others are ignored.
        Source_select(DirectCast(e.Data.GetData(DataFormats.FileDrop), String())(0))
    End Sub

    ''' <summary>
    ''' Analyses file and, when it holds streams, makes it the source and opens Form1.
    ''' </summary>
    Friend Sub Source_select(file As String)
        ' Analyze_new_source reads the file from Analyze_ns_input and reports failure through
        ' no_analysis.
        Analyze_ns_input = file
        Dim streams As List(Of Stream) = Analyze_new_source(msbx_cf)
        If no_analysis = 1 Then
            msbx_info = "No streams found in " & IO.Path.GetFileName(file) & "~Source not usable~1"
            Show_msbx(msbx_cf)
            Exit Sub
        End If
        ' The shared state changes only after the analysis has succeeded; a failed file leaves the
        ' old source in place.
        source_elements_obj = streams
        InputVideo = file
        source_folder = IO.Path.GetDirectoryName(file)
        ext = IO.Path.GetExtension(file)
        output = IO.Path.Combine(target_folder, IO.Path.GetFileNameWithoutExtension(file))
        ' Follows the same rule as CL_Settings2: 0 puts output in target_folder, otherwise beside
        ' the source.
        destination_folder = If(change_destination = 0, target_folder, source_folder)
        A_streams = ""
        S_streams = ""
        selected_stream = ""
        ' The lists are cleared so that streams of the previous source do not remain.
        fst_s_track = 0
        source_fps = ""
        source_res = ""
        ' Ids are gathered as comma-ended lists: audio streams 1 and 2 give A_streams "1,2,".
        ' fst_s_track keeps the id of the first subtitle stream.
        For Each s As Stream In streams
            Select Case s.StreamType
                Case "Video"
                    selected_stream &= s.Id & ","
                Case "Audio"
                    A_streams &= s.Id & ","
                Case "Subtitle"
                    If S_streams = "" Then fst_s_track = CInt(s.Id)
                    S_streams &= s.Id & ","
            End Select
        Next
        Dim facts() As String = Probe_facts(file)
        ' Seconds become whole milliseconds: "12.3456" gives 12345.6, rounded to 12346. Val always
        ' reads the dot as the decimal point, whatever the locale.
        dursecms = CStr(Math.Round(Val(facts(0)) * 1000))
        dursec = dursecms
        str_result = facts(0)
        TimeConversion1()
        Dim vid As Video = streams.OfType(Of Video).FirstOrDefault()
        If vid IsNot Nothing Then
            source_fps = vid.Framerate
            source_res = vid.Resolution
        End If
        ' field_order: progressive, tt, bb, tb or bt; the first letter is the field shown first.
        scan_type = If(facts(2) = "" OrElse facts(2) = "progressive" OrElse facts(2) = "unknown", 0, 1)
        ' "tt" and "tb" give TFF, "bb" and "bt" give BFF, and progressive gives "".
        scan_order = If(facts(2).StartsWith("t"), "TFF", If(facts(2).StartsWith("b"), "BFF", ""))
        ' Video start minus container start. For example, 0.067 and 0.000 give an offset of
        ' "0.067". A gap under half a millisecond counts as none, and an empty value counts as 0.
        Dim start_diff As Double = Val(facts(4)) - Val(facts(1))
        video_offset = If(vid Is Nothing OrElse Math.Abs(start_diff) < 0.0005, "", start_diff.ToString("0.000", Globalization.CultureInfo.InvariantCulture))
        Select Case facts(3)
            Case "smpte2084"
                HDR_type = "HDR10"
            Case "arib-std-b67"
                HDR_type = "HLG"
            Case Else
                HDR_type = ""
        End Select
        ' Form1's VisibleChanged then fills its labels from the state set above.
        Form1.Show()
        Dispose()
    End Sub

    ''' <summary>
    ''' Container duration and start, then field order, transfer and start of the first video
    ''' stream, read with ffprobe; a missing value is "".
    ''' </summary>
    Private Function Probe_facts(file As String) As String()
        ' With default=nw=1, ffprobe prints bare "key=value" lines without section headers.
        Dim probe As String = FP_Run("-v error -show_entries format=duration,start_time:stream=field_order,color_transfer,start_time -select_streams v:0 -of default=nw=1 """ & file & """")
        Dim facts() As String = {"", "", "", "", ""}
        Dim start_seen As Integer = 0
        For Each ln As String In probe.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim kv() As String = ln.Split("="c)
            ' Lines without exactly one "=", and values of N/A, leave that fact empty.
            If kv.Length <> 2 OrElse kv(1) = "N/A" Then Continue For
            Select Case kv(0)
                Case "duration"
                    facts(0) = kv(1)
                Case "field_order"
                    facts(2) = kv(1)
                Case "color_transfer"
                    facts(3) = kv(1)
                Case "start_time"
                    ' The stream section comes first, then the format section.
                    facts(If(start_seen = 0, 4, 1)) = kv(1)
                    start_seen += 1
            End Select
        Next
        Return facts
    End Function
End Class
End Namespace
