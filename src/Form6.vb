Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ScrollBar
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports Microsoft.Win32


Namespace clever_FFmpeg_GUI
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Private video_filter As String = ""
    Private ar As String = ""
    Private stream_v As String = ""
    Private fps As String = ""
    Private s_fps As String = ""
    Private fps1 As String = ""
    Private crf As String = ""
    Private enc As String = ""
    Private preset As String = ""
    Private tune As String = ""
    Private out_ext As String = ""
    Private output1 As String = ""
    Private starttime As String = ""
    Private colorspace As String = ""
    Private colorrange As String = ""
    Private bitdepth As String = ""
    Private profile As String = ""
    Private source As String = ""
    Private source_w As String = ""
    Private source_h As String = ""
    Private source_colorspace As String = ""
    Private source_colorrange As String = ""
    Private source_bitdepth As String = ""
    Private params As String = ""
    Private additional As String = ""
    ''' <summary>
    ''' Read once when the form is constructed, before InitializeComponent runs; later changes to
    ''' dursec do not reach this field.
    ''' </summary>
    Public New_time As String = dursec
    Private DNx_profile As String = ""
    Private DNx_scale As String = ""
    Private DNx_continue As Integer = 0
    Private dnx_result As Integer = 0
    Private dud10_changed As Integer = 0
    Private DUD8_populate_list As String = ""
    Private zeile As String = ""
    Public hardsubtitle As String = ""
    ''' <summary>
    ''' Public so other forms can read and set these values directly.
    ''' </summary>
    Public hard_ST_info As String = ""
    Public hard_ST_codec As String = ""
    Public deint_options As String = ""
    Public hard_ST_marginv As String = ""
    Public hard_ST_fontsize As String = ""
    Private DVD_BR As String = ""
    Private hdr_support As String = ""
    Private hdr_filter As String = ""
    Private hdr_parse_success As Integer = 0
    Private hw_accel As String = ""
    Private virtual_dub As Integer = 0
    Private proc_video_codec As String = ""
    Private selected_LUT As String = ""
    Private Video_title As String = ""
    Private r As String = ""
    Private g As String = ""
    Private b As String = ""
    Private wp As String = ""
    Private l As String = ""
    Private cll As String = ""
    ''' <summary>
    ''' ReadOnly fixes the reference, so this one Process object serves the form for its whole
    ''' lifetime.
    ''' </summary>
    Private ReadOnly Vtd_proc As New Process()
    Public pad_top As Integer = 0
    Public tl_speed As Decimal = 1
    Public HDR10 As Integer = 0
    Public HDR_encoder As Integer = 0
    Public level_tier As String = ""
    Public intra_mx As String = ""
    Public inter_mx As String = ""
    Public sample_dur As Integer = 0

    Public Sub New()
        InitializeComponent()
        OpenFileDialog1 = New OpenFileDialog()
        SaveFileDialog1 = New SaveFileDialog()
    End Sub

    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Title_text = String.Format("{0, -160}{1}", "clever FFmpeg-GUI" & " v" & Me.ProductVersion, "© by CaldaLia")
        Me.Text = Title_text
        Me.Location = New System.Drawing.Point(My.Settings.spos_x, My.Settings.spos_y)
        msbx_cf = Me
        Button3.Hide()
        Button4.Hide()
        Button5.Hide()
        Label4.Hide()
        Label6.Hide()
        Label9.Hide()
        Label17.Hide()
        Label27.Hide()
        Label36.Hide()
        Label44.Hide()
        ProgressBar1.Hide()
        GroupBox12.Hide()
        GroupBox19.Hide()
        Label20.Text = String.Format("{0, -15}{1}", "Source file:", IO.Path.GetFileName(InputVideo))
        Label40.Text = time_lab
        Label41.Text = ""
        If source_fps <> "" Then Label41.Text = source_fps & " fps"
        Label42.Text = source_res
        Select Case scan_type
            Case 0
                Label43.Text = "Progressive"
            Case 1
                Label43.Text = "Interlaced, " & scan_order
            Case Else
                Label43.Text = ""
        End Select
        If video_offset = "" Then
            Label45.Text = ""
        Else
            Label45.Text = "Offset " & video_offset
        End If
        F_Info()
        FP_Info()
        Vtd_proc.StartInfo.UseShellExecute = False
        Dim res() As String = source_res.Split("x")
        source_w = res(0)
        If res.Length > 1 Then source_h = res(1)
        TextBox3.Text = source_fps
        TextBox4.Text = source_w
        TextBox6.Text = source_h
        ' Label38 holds the id of the encoded video stream; its TextChanged sets stream_v.
        Label38.Text = "0"
        For Each i In source_elements_obj
            If i.GetType() = GetType(Video) Then
                Label38.Text = i.Id
                Exit For
            End If
        Next
        Source_info()
        DomainUpDown2.SelectedItem = "medium"
        DomainUpDown3.SelectedItem = "no tune"
        DomainUpDown4.SelectedItem = "good"
        DomainUpDown5.SelectedItem = "no tune"
        DomainUpDown6.SelectedItem = "auto"
        DomainUpDown7.SelectedItem = "AV1"
        DomainUpDown9.SelectedItem = "Not changed"
        DomainUpDown10.SelectedItem = "Not changed"
        DomainUpDown11.SelectedItem = "Not changed"
        DomainUpDown12.SelectedItem = "4"
        RadioButton20.Checked = True
        TextBox14.Text = "2000"
        DomainUpDown1.SelectedItem = "x264 (avc)"
    End Sub

    Private Sub Form6_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Open_Processes_check()
        Temp_file_delete()
        Pos_sichern()
        ' Closing this screen ends the whole application.
        App_stop()
    End Sub

    Private Sub Pos_sichern()
        My.Settings.spos_x = Left
        My.Settings.spos_y = Top
        My.Settings.Save()
    End Sub

    ' Encoding finished or aborted: report it and return to the main screen.
    Private Sub P_closed()
        Button4.Hide()
        Label9.Hide()
        Label5.Text = String.Format("{0, -16}{1}", "Target file:", IO.Path.GetFileName(output1))
        Open_Processes_check()
        Pos_sichern()
        If aborted = 0 Then
            MessageBox.Show("Done!", "Video Encoding")
        Else
            Aborted_check(output1)
        End If
        Temp_file_delete()
        Form1.Show()
        ' P_closed is the last step of the encoding, and the form is disposed here.
        Me.Dispose()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Temp_file_delete()
        Pos_sichern()
        Form1.Show()
        Me.Dispose()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        aborted_text = "Video encoding aborted."
        ' Only sets the flag. The read loop in Button1_ClickAsync acts on it.
        aborted = 1
    End Sub

    ''' <summary>
    ''' Reads pixel format, color space, color range and display aspect ratio of the encoded
    ''' video stream with ffprobe.
    ''' </summary>
    Private Sub Source_info()
        source_bitdepth = "8"
        Dim probe As String = FP_Run("-v error -select_streams " & Label38.Text & " -show_entries stream=pix_fmt,color_space,color_range,display_aspect_ratio -of default=nw=1 " & Chr(34) & InputVideo & Chr(34))
        For Each ln As String In probe.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim kv() As String = ln.Split("=")
            If kv.Length < 2 Then Continue For
            Select Case kv(0)
                Case "pix_fmt"
                    If kv(1).Contains("10") Then source_bitdepth = "10"
                    If kv(1).Contains("12") Then source_bitdepth = "12"
                Case "color_space"
                    source_colorspace = kv(1)
                Case "color_range"
                    source_colorrange = kv(1)
                Case "display_aspect_ratio"
                    Label52.Text = "Source DAR " & kv(1)
            End Select
        Next
        Label46.Text = source_colorspace
        Label50.Text = source_colorrange
        Label51.Text = source_bitdepth & " Bits"
    End Sub

    ''' <summary>
    ''' Shows the settings box of the chosen encoder; the boxes lie on top of each other.
    ''' </summary>
    Private Sub DomainUpDown1_SelectedItemChanged(sender As Object, e As EventArgs) Handles DomainUpDown1.SelectedItemChanged
        For Each gb As GroupBox In {GroupBox7, GroupBox15, GroupBox16, GroupBox17, GroupBox20, GroupBox21, Groupbox22, GroupBox24}
            gb.Hide()
        Next
        Select Case DomainUpDown1.SelectedItem
            Case "x264 (avc)", "x265 (hevc)"
                Dim hevc As Boolean = DomainUpDown1.SelectedItem = "x265 (hevc)"
                DomainUpDown3.Visible = Not hevc
                DomainUpDown5.Visible = hevc
                DomainUpDown6.Visible = Not hevc
                Label35.Visible = Not hevc
                Button9.Visible = hevc
                GroupBox15.Show()
            Case "mpeg 1/2"
                GroupBox7.Show()
            Case "divx", "xvid", "Theora", "wmv"
                RadioButton14.Visible = DomainUpDown1.SelectedItem = "wmv"
                RadioButton15.Visible = RadioButton14.Visible
                GroupBox16.Show()
            Case "vp8"
                GroupBox21.Show()
            Case "vp9"
                GroupBox17.Show()
            Case "av1"
                Groupbox22.Show()
            Case "ffv1"
                GroupBox24.Show()
            Case "DNxHD", "DNxHR"
                ' DNxHD takes a bitrate in Mb/s, DNxHR a profile; DomainUpDown8 lists them.
                If DomainUpDown1.SelectedItem = "DNxHD" Then
                    Label30.Text = "Bitrate (Mb/s)"
                    DUD8_populate_list = "36,45,60,75,90,115,120,145,175,185,220"
                Else
                    Label30.Text = "Profile"
                    DUD8_populate_list = "LB,SQ,HQ,HQX,444"
                End If
                DomainUpDown8.Items.Clear()
                For Each it As String In DUD8_populate_list.Split(",")
                    DomainUpDown8.Items.Add(it)
                Next
                DomainUpDown8.SelectedIndex = 0
                GroupBox20.Show()
        End Select
        Enc_settings()
    End Sub

    ''' <summary>
    ''' Sets the preset, tune, profile, aspect, color and bit depth arguments from their controls.
    ''' </summary>
    Private Sub Enc_settings() Handles DomainUpDown2.SelectedItemChanged, DomainUpDown3.SelectedItemChanged, DomainUpDown5.SelectedItemChanged,
        DomainUpDown6.SelectedItemChanged, DomainUpDown8.SelectedItemChanged, DomainUpDown9.SelectedItemChanged, DomainUpDown10.SelectedItemChanged,
        DomainUpDown11.SelectedItemChanged, TextBox5.TextChanged
        preset = ""
        tune = ""
        profile = ""
        If DomainUpDown1.SelectedItem = "x264 (avc)" Or DomainUpDown1.SelectedItem = "x265 (hevc)" Then
            If DomainUpDown2.SelectedIndex > 0 Then preset = "-preset " & DomainUpDown2.SelectedItem & " "
            Dim tune_dud As DomainUpDown = If(DomainUpDown1.SelectedItem = "x264 (avc)", DomainUpDown3, DomainUpDown5)
            If tune_dud.SelectedIndex > 0 Then tune = "-tune " & tune_dud.SelectedItem & " "
            If DomainUpDown1.SelectedItem = "x264 (avc)" And DomainUpDown6.SelectedIndex > 0 Then profile = "-profile:v " & DomainUpDown6.SelectedItem & " "
        End If
        DNx_profile = ""
        If DomainUpDown1.SelectedItem = "DNxHR" Then DNx_profile = "-profile:v dnxhr_" & LCase(DomainUpDown8.SelectedItem) & " "
        ar = ""
        If RadioButton11.Checked Then ar = "-aspect 4:3 "
        If RadioButton12.Checked Then ar = "-aspect 16:9 "
        If RadioButton9.Checked And TextBox5.Text <> "" Then ar = "-aspect " & TextBox5.Text.Replace(",", ".") & " "
        Select Case DomainUpDown9.SelectedItem
            Case "BT.470BG"
                colorspace = "-colorspace bt470bg "
            Case "SMPTE-170M"
                colorspace = "-colorspace smpte170m "
            Case "BT.709"
                colorspace = "-colorspace bt709 "
            Case "BT.2020"
                colorspace = "-colorspace bt2020nc "
            Case Else
                colorspace = ""
        End Select
        Select Case DomainUpDown11.SelectedItem
            Case "Full"
                colorrange = "-color_range pc "
            Case "Limited"
                colorrange = "-color_range tv "
            Case Else
                colorrange = ""
        End Select
        Select Case DomainUpDown10.SelectedItem
            Case "10 Bits"
                bitdepth = " -pix_fmt yuv420p10le "
            Case "8 Bits"
                bitdepth = " -pix_fmt yuv420p "
            Case Else
                bitdepth = ""
        End Select
    End Sub

    Private Sub RadioButton9_11_12_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton9.CheckedChanged, RadioButton11.CheckedChanged, RadioButton12.CheckedChanged
        TextBox5.Enabled = RadioButton9.Checked
        Enc_settings()
    End Sub

    ''' <summary>
    ''' Writes a rate such as 25, 29.97 or 30000/1001 as num/den; the NTSC rates (23.976, 29.97,
    ''' 59.94) become n*1000/1001.
    ''' </summary>
    Private Function Fps_fraction(rate As String) As String
        If rate.Contains("/") Then Return rate.Trim()
        Dim v As Double = Val(rate.Replace(",", "."))
        If v <= 0 Then Return ""
        If v = Math.Round(v) Then Return v.ToString & "/1"
        Dim ntsc As Double = Math.Round(v * 1.001)
        If Math.Abs(v * 1.001 - ntsc) < 0.01 Then Return (ntsc * 1000).ToString & "/1001"
        Return Math.Round(v * 1000).ToString & "/1000"
    End Function

    ''' <summary>
    ''' Target fps as num/den. With "Change length" the source is read at the target rate (fps1),
    ''' so every frame is kept and the duration changes. Sets the fade-out start in seconds.
    ''' </summary>
    Private Sub Fps_control()
        fps = Fps_fraction(TextBox3.Text)
        s_fps = Fps_fraction(source_fps)
        fps1 = ""
        If CheckBox8.Checked And fps <> "" And s_fps <> "" Then
            Dim f() As String = fps.Split("/"), sf() As String = s_fps.Split("/")
            If fps <> s_fps Then fps1 = " -r " + fps
            New_time = Math.Round(Val(dursec) * (Val(sf(0)) / Val(sf(1))) / (Val(f(0)) / Val(f(1))) / tl_speed).ToString
        End If
        ' NumericUpDown3 counts back from the end; without it the fade out ends with the video.
        Dim fade_start As Double = Val(New_time) / 1000 + NumericUpDown3.Value
        If NumericUpDown3.Value = 0 Then fade_start -= NumericUpDown6.Value
        starttime = fade_start.ToString(Globalization.CultureInfo.InvariantCulture)
    End Sub

    Public Sub Nt_show()
        Label44.Text = "New duration: " & TimeSpan.FromMilliseconds(Val(New_time)).ToString("hh\:mm\:ss\.fff")
        Label44.Show()
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        If CheckBox8.Checked Then
            Fps_control()
            Nt_show()
        End If
    End Sub

    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox8.CheckedChanged
        tl_speed = 1
        New_time = dursec
        If CheckBox8.Checked Then
            ' At the source rate the length changes by the time lapse speed.
            If Fps_fraction(TextBox3.Text) = Fps_fraction(source_fps) Then Show_dialog(Time_lapse)
            Fps_control()
            Nt_show()
        Else
            Label44.Hide()
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' IVTC always gives 24000/1001 fps (see Prepare_commandline).
        If CheckBox1.Checked Then
            CheckBox3.Checked = False
            CheckBox8.Checked = False
            TextBox3.Text = "23.976"
        Else
            TextBox3.Text = source_fps
        End If
        TextBox3.Enabled = Not CheckBox1.Checked
        CheckBox8.Enabled = Not CheckBox1.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked Then
            CheckBox9.Checked = False
            CheckBox1.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Shows an option dialog. The dialogs dispose themselves, which on Mono leaves the other
    ''' screens disabled after the modal loop, so they are enabled again.
    ''' </summary>
    Private Sub Show_dialog(d As Form)
        d.ShowDialog(Me)
        For Each f As Form In Application.OpenForms
            f.Enabled = True
        Next
    End Sub

    Private Sub CheckBox9_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked Then
            CheckBox3.Checked = False
            Show_dialog(Deint_sel)
            ' An empty choice leaves nothing to deinterlace with.
            If deint_options = "" Then CheckBox9.Checked = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            hard_ST_info = ""
            Show_dialog(Sel_sub_s)
            If hard_ST_info = "C" Or hard_ST_info = "" Then CheckBox2.Checked = False
        Else
            hard_ST_info = ""
            Label36.Hide()
        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged
        ' The 3D LUT file is chosen when the box is ticked.
        If CheckBox6.Checked Then
            OpenFileDialog1.Title = "Select a 3D LUT"
            OpenFileDialog1.Filter = "3D LUT|*.cube;*.3dl|All Files|*.*"
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                selected_LUT = OpenFileDialog1.FileName
                Label6.Text = "Selected LUT: " & IO.Path.GetFileName(selected_LUT)
                Label6.Show()
            Else
                CheckBox6.Checked = False
            End If
        Else
            selected_LUT = ""
            Label6.Hide()
        End If
    End Sub

    Private Sub CheckBox12_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked Then
            GroupBox14.Hide()
            GroupBox12.Show()
        End If
    End Sub

    ' Creates the Avisynth script in the target folder; it becomes the source of the encoding.
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        source = IO.Path.Combine(target_folder, "My_Movie.avs")
        IO.File.WriteAllText(source, "LWLibavVideoSource(" & Chr(34) & InputVideo & Chr(34) & ")" & vbCrLf)
        Label20.Text = String.Format("{0, -15}{1}", "Source file:", IO.Path.GetFileName(source))
        Button3.Show()
        Button5.Show()
    End Sub

    ' Return without Avisynth support.
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Temp_file_delete()
        source = ""
        Button3.Hide()
        Button5.Hide()
        Label20.Text = String.Format("{0, -15}{1}", "Source file:", IO.Path.GetFileName(InputVideo))
        GroupBox12.Hide()
        GroupBox14.Show()
        CheckBox12.Checked = False
    End Sub

    Private Sub RadioButton17_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton17.CheckedChanged
        If RadioButton17.Checked And Visible Then Show_dialog(Mpeg2_mx)
    End Sub

    Private Async Sub DomainUpDown6_SelectedItemChanged(sender As Object, e As EventArgs) Handles DomainUpDown6.SelectedItemChanged
        ' The dialog opens once the arrow's mouse press is over, as it would take the mouse-up and leave the
        ' spinner turning: a held press opens it once, for the profile it stops at.
        Dim pick As Object = DomainUpDown6.SelectedItem
        Do While Control.MouseButtons <> MouseButtons.None
            Await Task.Delay(50)
        Loop
        If pick <> DomainUpDown6.SelectedItem Then Exit Sub
        ' A chosen profile gets its level (and for hevc the tier).
        If DomainUpDown6.SelectedIndex > 0 And Visible Then
            Show_dialog(Add_pfl_set)
            Label27.Text = "Level " & level_tier.Split("?")(0) & If(level_tier.EndsWith("?1"), " High Tier", "")
            Label27.Show()
        Else
            Label27.Hide()
        End If
    End Sub

    ''' <summary>
    ''' HDR10 analysis: ffprobe reads the transfer of the video stream and the mastering display
    ''' and content light data of its first frame; HDR_set0 and HDR_set2 choose what is made of
    ''' it, and hdr_support carries it to the encoder.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim v As New Dictionary(Of String, String)
        For Each ln As String In FP_Run("-v error -select_streams " & Label38.Text & " -read_intervals %+#1 -show_entries stream=color_transfer:frame_side_data_list -of default=nw=1 " & Chr(34) & InputVideo & Chr(34)).Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim kv() As String = ln.Split("=")
            ' Chromaticities come as n/50000 and luminances as n/10000: x265 takes the numerators.
            If kv.Length = 2 AndAlso Not v.ContainsKey(kv(0)) Then v.Add(kv(0), kv(1).Split("/")(0))
        Next
        Dim n = Function(key As String) If(v.ContainsKey(key), v(key), "")
        hdr_parse_success = 0
        If n("red_x") <> "" And n("max_luminance") <> "" Then
            r = "R(" & n("red_x") & "," & n("red_y") & ")"
            g = "G(" & n("green_x") & "," & n("green_y") & ")"
            b = "B(" & n("blue_x") & "," & n("blue_y") & ")"
            wp = "WP(" & n("white_point_x") & "," & n("white_point_y") & ")"
            l = "L(" & n("max_luminance") & "," & n("min_luminance") & ")"
            hdr_parse_success = 1
        End If
        cll = ""
        If n("max_content") <> "" Then cll = n("max_content") & "," & n("max_average")
        Select Case n("color_transfer")
            Case "smpte2084"
                HDR10 = If(hdr_parse_success = 1, 1, 9)
                Label70.Text = If(HDR_type = "", "HDR10", HDR_type)
            Case "arib-std-b67"
                HDR10 = 2
                Label70.Text = "HLG"
            Case Else
                HDR10 = 0
                Label70.Text = "SDR"
        End Select
        Label70.Show()
        Show_dialog(HDR_set0)
        HDR_encoder = 0
        hdr_support = ""
        ' The transfer of each choice: 1 keep HDR10, 2 keep HLG, 3 HDR10 to SDR, 4 HLG to SDR,
        ' 5 HDR10 to HLG, 6 HLG to HDR10, 7 SDR to HDR10, 8 SDR to HLG.
        Dim trc As String = {"", "smpte2084", "arib-std-b67", "bt709", "bt709", "arib-std-b67", "smpte2084", "smpte2084", "arib-std-b67"}(HDR10)
        ' Choices 3 to 8 convert with zscale: to SDR through linear light and tonemap, to HDR in one
        ' step, where an SDR source is taken as BT.709.
        hdr_filter = If(HDR10 < 3, "", If(trc = "bt709", "zscale=t=linear:npl=100,format=gbrpf32le,zscale=p=bt709,tonemap=tonemap=hable:desat=0,zscale=t=bt709:m=bt709:r=tv,format=yuv420p,", "zscale=" & If(HDR10 > 6, "pin=709:tin=709:min=709:", "") & "p=2020:t=" & trc & ":m=2020_ncl,format=yuv420p10le,"))
        If trc = "bt709" Then hdr_support = "-color_primaries bt709 -color_trc bt709 -colorspace bt709 "
        ' HDR10 or HLG kept or made (choices 1, 2, 5 to 8) is written into the stream; x265 or
        ' SVT-AV1 encode it.
        If trc <> "" And trc <> "bt709" Then
            Show_dialog(HDR_set2)
            If HDR_encoder = 1 Then
                DomainUpDown1.SelectedItem = "av1"
                DomainUpDown7.SelectedItem = "SVT-AV1"
                hdr_support = "-svtav1-params enable-hdr=1:color-primaries=bt2020:transfer-characteristics=" & If(trc = "smpte2084", "smpte2084", "hlg") & ":matrix-coefficients=bt2020-ncl"
                If HDR10 = 1 And hdr_parse_success = 1 Then hdr_support &= ":mastering-display=" & Svt_md()
                If HDR10 = 1 And cll <> "" Then hdr_support &= ":content-light=" & cll
            Else
                hdr_support = "-x265-params hdr10-opt=1:repeat-headers=1:colorprim=bt2020:transfer=" & trc & ":colormatrix=bt2020nc"
                If HDR10 = 1 And hdr_parse_success = 1 Then hdr_support &= ":hdr10=1:master-display=" & g & b & r & wp & l
                If HDR10 = 1 And cll <> "" Then hdr_support &= ":max-cll=" & cll
            End If
            hdr_support &= " -pix_fmt yuv420p10le -color_primaries bt2020 -color_trc " & trc & " -colorspace bt2020nc "
        End If
    End Sub

    ''' <summary>
    ''' The mastering display for SVT-AV1, which takes the values as decimals.
    ''' </summary>
    Private Function Svt_md() As String
        Dim d = Function(s As String, div As Double) (Val(s) / div).ToString(Globalization.CultureInfo.InvariantCulture)
        Dim xy = Function(s As String, tag As String)
                     Dim p() As String = s.Substring(tag.Length + 1).TrimEnd(")").Split(",")
                     Return tag & "(" & d(p(0), 50000) & "," & d(p(1), 50000) & ")"
                 End Function
        Dim lum() As String = l.Substring(2).TrimEnd(")").Split(",")
        Return xy(g, "G") & xy(b, "B") & xy(r, "R") & xy(wp, "WP") & "L(" & d(lum(0), 10000) & "," & d(lum(1), 10000) & ")"
    End Function

    Private Sub Label38_TextChanged(sender As Object, e As EventArgs) Handles Label38.TextChanged
        stream_v = " -map 0:" & Label38.Text & " "
    End Sub

    Private Sub RadioButton1_2_3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged
        ' vp9: CRF for constant and constrained quality, bitrate for constrained quality and CBR.
        NumericUpDown8.Enabled = Not RadioButton3.Checked
        TextBox12.Enabled = Not RadioButton1.Checked
    End Sub

    Private Sub RadioButton6_7_8_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged, RadioButton7.CheckedChanged, RadioButton8.CheckedChanged
        NumericUpDown9.Enabled = RadioButton7.Checked
    End Sub

    Private Sub RadioButton4_5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged, RadioButton5.CheckedChanged
        ' mpeg: TextBox7 holds the bitrate in kb/s, or with "Target Size" the size in MB.
        If RadioButton5.Checked Then
            Label24.Text = "Target Size"
            Label23.Text = "MB"
        Else
            Label24.Text = "Average Bitrate"
            Label23.Text = "kbs"
            Label22.Text = ""
        End If
        TextBox7_TextChanged(sender, e)
    End Sub

    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        If RadioButton5.Checked And Val(New_time) > 0 Then
            DVD_BR = Int(Val(TextBox7.Text) * 8192 / (Val(New_time) / 1000)).ToString
            Label22.Text = DVD_BR & " kbs"
        End If
    End Sub

    Private Sub TextBox13_TextChanged(sender As Object, e As EventArgs) Handles TextBox13.TextChanged
        ' vp8: the expected file size from the bitrate and the duration.
        Label34.Text = "File Size ~" & Math.Round(Val(TextBox13.Text) * Val(New_time) / 1000 / 8192).ToString & " MB"
    End Sub

    Private Sub TextBox4_6_10_11_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged, TextBox6.TextChanged, TextBox10.TextChanged, TextBox11.TextChanged
        ' DNxHR always gets a scale step; pad_top is the height of the black bar above the picture.
        DNx_scale = "scale=" & TextBox4.Text & ":" & TextBox6.Text
        pad_top = 0
        If Val(TextBox11.Text) > Val(TextBox6.Text) Then pad_top = Int((Val(TextBox11.Text) - Val(TextBox6.Text)) / 4) * 2
    End Sub

    ''' <summary>
    ''' The filter steps built so far take the video stream as input and hand it to the overlay
    ''' that Prepare_commandline appends.
    ''' </summary>
    Private Sub Filter_complex()
        If video_filter = "" Then
            video_filter = "[0:" & Label38.Text & "]"
        Else
            video_filter = "[0:" & Label38.Text & "]" & video_filter.Substring(0, video_filter.Length - 1) & "[vf];[vf]"
        End If
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, not from the finalizer
            ' path, and only when the designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is still disposed if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
