Imports System.IO
Namespace clever_FFmpeg_GUI
Public Class Form4
    '=============================================================================
    ' Audio encoding of one audio stream of the source
    '=============================================================================
    Public not_allwd As Integer = 0 ' 1 = FFmpeg has no encoder for the stream's codec
    Public volume As String = "" ' dB text or ""
    Public summary_lines() As String = {"", "", "", "", "", ""} ' shown in Label13
    Public af3 As String = "" ' -af chain, each filter ending in ","
    Public dyn_aud_norm As String = ""
    Public Loud_norm As String = ""
    Public proc_audio_channels As Integer = 2
    Public downmix_formula As String = ""
    Public Flt_vol As String = ""
    Public channels_remapped As Integer = 0
    Dim zeile As String = ""
    Dim gb3_size As Size

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "clever FFmpeg-GUI v" & Me.ProductVersion & "   © by CaldaLia"
        Me.Location = New Point(form_pos.Split("?")(0), form_pos.Split("?")(1))
        msbx_cf = Me
        Me.BackColor = bg_color_code
        active_form = Me.Name
        gb3_size = GroupBox3.Size
        Button5.Hide()
        Button13.Hide()
        Label21.Hide()
        Label23.Hide()
        F_Info()
        FP_Info()
        Label5.Text = String.Format("{0, -15}{1}", "Source file:", Path.GetFileName(InputVideo))
        ' The audio streams of the source, "1,2," in A_streams
        For Each a_id In A_streams.Split({","c}, StringSplitOptions.RemoveEmptyEntries)
            DomainUpDown1.Items.Add(a_id)
        Next
        If DomainUpDown1.Items.Count > 0 Then DomainUpDown1.SelectedIndex = 0
        Dispose_open_forms(active_form)
    End Sub
    Private Sub Form4_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        form_pos = Me.Left & "?" & Me.Top
        App_stop()
    End Sub
    ' Another audio stream selected: codec, channels and extension come from this stream
    Private Sub DomainUpDown1_SelectedItemChanged(sender As Object, e As EventArgs) Handles DomainUpDown1.SelectedItemChanged
        Label6.Text = DomainUpDown1.SelectedItem
        For Each s In source_elements_obj
            If s.Id = Label6.Text Then audio_codec = s.Codec
        Next
        audio_channels = FP_Run("-v error -select_streams " & Label6.Text & " -show_entries stream=channels -of csv=p=0 " & Chr(34) & InputVideo & Chr(34)).Trim
        Select Case audio_codec
            Case "ac3", "eac3", "aac", "mp2", "mp3", "flac", "dts"
                ext_select = "." & audio_codec
            Case Else
                ext_select = ".mka"
        End Select
        ' The stream keeps its codec, so filters need an encoder for it
        not_allwd = 1
        For Each ln In FP_Run("-v error -codecs").Split(vbLf)
            If ln.Length > 8 AndAlso ln.Substring(8).StartsWith(audio_codec & " ") AndAlso ln.Substring(2, 1) = "E" Then not_allwd = 0
        Next
        Button1.Visible = (not_allwd = 0)
        Button7.Visible = (not_allwd = 0)
        Label8.Text = audio_codec & ", " & audio_channels & " channels"
        output1 = Path.Combine(destination_folder, output & "_" & Label6.Text & "_A" & ext_select)
        Label4.Text = String.Format("{0, -16}{1}", "Target file:", Path.GetFileName(output1))
        DomainUpDown3.SelectedItem = audio_channels
        Ch_count()
    End Sub
    Private Sub DomainUpDown3_SelectedItemChanged(sender As Object, e As EventArgs) Handles DomainUpDown3.SelectedItemChanged
        ' Another channel count drops an earlier remap
        channels_remapped = 0
        Label21.Hide()
        Ch_count()
    End Sub
    ' Channels that reach the filters, counted again whenever the downmix shown changes
    Private Sub Ch_count() Handles Label17.TextChanged
        proc_audio_channels = Val(DomainUpDown3.Text.Split(" ").Last)
        If Label17.Text <> "" And Label17.Text <> "No downmix" Then proc_audio_channels = 2
    End Sub
    ' Return to the main screen
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        form_pos = Me.Left & "?" & Me.Top
        Form1.Show()
        Me.Dispose()
    End Sub
    ' Abort
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        aborted_text = "Audio encoding aborted."
        aborted = 1
    End Sub
    ' Mono disables every other form while a dialog is modal and, when the dialog disposes or
    ' hides itself, does not enable them again.
    Private Sub Form4_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        If Not Enabled Then Enabled = True
    End Sub
    ' A_flt is closed by the filter dialogs it opens, so it is not modal itself.
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        A_flt.Show(Me)
    End Sub
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        A_extra.ShowDialog(Me)
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Downmix.ShowDialog(Me)
        Ch_count()
    End Sub
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' A new remap starts from a fresh dialog
        Ch_remap.Dispose()
        Ch_remap.ShowDialog(Me)
    End Sub
    ' The gain found by the volume detection becomes the volume
    Public Sub Vol_det()
        If valset = "" Then Exit Sub
        volume = valset
        summary_lines(0) = "Volume " & valset & " db"
        A_flt.Lb13_disp_check()
    End Sub
    Public Sub Gb13_off()
        GroupBox13.Enabled = False
    End Sub
    Public Sub Gb13_on()
        GroupBox13.Enabled = True
    End Sub
    Public Sub Gb3_size_restore()
        GroupBox3.Size = gb3_size
        Button13.Hide()
    End Sub
    ' -af chain: downmix or remap first, then the filters, then the volume
    Private Function Flt_chain() As String
        Dim flt As String = ""
        Select Case Label17.Text
            Case "", "No downmix"
                If channels_remapped = 1 Then
                    Dim layouts As String() = {"mono", "stereo", "3.0", "4.0", "5.0", "5.1", "7.0", "7.1"}
                    flt = "pan=" & layouts(proc_audio_channels - 1)
                    Dim c As String() = Ch_remap.customs.TrimEnd("?"c).Split("?"c)
                    For i = 0 To c.Length - 1
                        ' A bare channel number stands for that source channel
                        If IsNumeric(c(i)) Then c(i) = "c" & c(i)
                        flt &= "|c" & i & "=" & c(i)
                    Next
                    flt &= ","
                End If
            Case "Simple"
                ' FFmpeg's own downmix, as -ac 2 does it, ahead of the filters
                flt = "aformat=channel_layouts=stereo,"
            Case Else
                flt = "pan=stereo|" & downmix_formula & ","
        End Select
        flt &= af3.Replace("cleverNorm", "")
        If volume <> "" Then flt &= "volume=" & volume & "dB,"
        Return flt
    End Function
    ' Encode the selected audio stream
    Private Async Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim flt As String = Flt_chain()
        Dim inp As String = "-hide_banner -y -i " & Chr(34) & InputVideo & Chr(34) & " -map 0:" & Label6.Text & " -vn -sn -dn"
        Out_file_check(output1)
        Label4.Text = String.Format("{0, -16}{1}", "Target file:", Path.GetFileName(output1))
        Controls_off()
        ' First pass: loudnorm measures (2 pass), cleverNorm finds the peak
        If af3.Contains("print_format=json") Or af3.Contains("cleverNorm") Then
            Label23.Text = "First pass: the whole stream is scanned..."
            Label23.Show()
            zeile = inp & " -af " & Chr(34) & (flt & If(af3.Contains("cleverNorm"), "volumedetect", "")).TrimEnd(","c) & Chr(34) & " -f null -"
            Await Myproc_Doit(ProgressBar1, Label1, Label3, dursecms, zeile, If(af3.Contains("cleverNorm"), "AEVD?", "F4N1?"), Me)
            If aborted = 0 Then
                If af3.Contains("cleverNorm") Then
                    flt &= "volume=" & (-Val(Json_val("max_volume:"))).ToString.Replace(",", ".") & "dB,"
                Else
                    flt = flt.Replace("print_format=json", "measured_I=" & Json_val("""input_i""") & ":measured_LRA=" & Json_val("""input_lra""") &
                        ":measured_TP=" & Json_val("""input_tp""") & ":measured_thresh=" & Json_val("""input_thresh""") & ":offset=" & Json_val("""target_offset""") & ":linear=true")
                End If
            End If
        End If
        Dim ac As String = ""
        If proc_audio_channels.ToString <> audio_channels And channels_remapped = 0 Then ac = " -ac " & proc_audio_channels
        If flt <> "" Then flt = " -af " & Chr(34) & flt.TrimEnd(","c) & Chr(34)
        Dim args As String = inp & flt & " -c:a " & audio_codec & ac & " " & writing_app
        zeile = args & Chr(34) & output1 & Chr(34)
        ' Batch task "action?source?duration ms?arguments?output?to-mux?cut times" for Form38
        If CheckBox1.Checked Then
            BT_open_obj.Add("Audio ---> " & ext_select & "?" & InputVideo & "?" & dursecms & "?" & args & "?" & output1 & "?0?")
            msbx_info = "The task was added to the batch list.~Batch~1"
            Show_msbx(Me)
            Controls_on()
            Exit Sub
        End If
        If show_cmd = 1 Then
            If MessageBox.Show("FFmpeg.exe " & zeile, "FFmpeg Command Line", MessageBoxButtons.OKCancel) = DialogResult.Cancel Then
                Controls_on()
                Exit Sub
            End If
        End If
        If aborted = 0 Then Await Myproc_Doit(ProgressBar1, Label1, Label3, dursecms, zeile, "F4N1?", Me)
        Label23.Hide()
        Controls_on()
        If aborted = 0 Then
            Streams_wf_obj.Add(output1 & "??0?P?1")
            caller = 99
            msbx_info = "Done!~Audio encoding~1"
            Show_msbx(Me)
        Else
            Aborted_check(output1, Me)
        End If
        form_pos = Me.Left & "?" & Me.Top
        Form1.Show()
        Me.Dispose()
    End Sub
    ' A value of the first pass log: "name: value" (volumedetect) or "name" : "value" (loudnorm)
    Private Function Json_val(name As String) As String
        Dim s As String = valset.Substring(valset.LastIndexOf(name) + name.Length)
        Return s.Split(":"c, ","c, vbLf(0)).Select(Function(x) x.Replace(Chr(34), "").Replace("dB", "").Trim).First(Function(x) x <> "")
    End Function
    Private Sub Controls_off()
        Button1.Hide() : Button7.Hide() : Button8.Hide() : Button2.Hide() : CheckBox1.Hide()
        Button5.Show()
    End Sub
    Private Sub Controls_on()
        Button5.Hide()
        Button8.Show() : Button2.Show() : CheckBox1.Show()
        If not_allwd = 0 Then Button1.Show() : Button7.Show()
    End Sub
End Class
End Namespace
