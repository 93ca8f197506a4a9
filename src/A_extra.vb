' Runs three extra audio jobs on the stream whose index Form4.Label6 shows: a volume scan, a
' spectrogram picture and, for six-channel AC3, a header patch of a copied stream. Each button
' sets Form4's caption, starts its Async routine without waiting and hides this form. The routine
' hides Form4's action controls, builds FFmpeg arguments in zeile, lets the user cancel when
' show_cmd is 1, then awaits Myproc_Doit. Results pass through module-level state such as aborted,
' valset, output1 and msbx_info. Every run not cancelled at the prompt ends in End_controls or
' Patch_closed.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.IO
Imports System.Media
Imports System.Text
Imports clever_FFmpeg_GUI.Module1
Imports System.Threading.Tasks
Imports System.Reflection.Emit
Imports System.Security.Cryptography

Namespace clever_FFmpeg_GUI
Public Class A_extra
    '=============================================================================
    ' Extra audio functions
    '=============================================================================
    Dim zeile As String = "" 'FFmpeg command line
    Dim spos As Integer = 0 'Startposition
    ''' <summary>
    ''' Number of frames patched by AC3_header_Change; Patch_closed keeps and reports the copy when
    ''' it is above zero and deletes it otherwise.
    ''' </summary>
    Dim ac3f_num As Integer = 0
    Dim messages As String = "Messages:"
    ' AC3 header bytes to write (2 bytes)
    Dim selected As Byte()
    ''' <summary>
    ''' Set to 0 when a spectrogram run starts and to 1 when FFmpeg returns; Flash polls it to stop
    ''' blinking Label23.
    ''' </summary>
    Dim f4_lb23 As Integer
    '-----------------------------------------------------------------------------
    ' Redraw window when ready
    Protected Overloads Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' &H2000000 is WS_EX_COMPOSITED, so Windows paints the form and its children
            ' double-buffered, which avoids flicker while controls are shown and hidden.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property
    '-----------------------------------------------------------------------------
    ' Form loading
    Private Sub A_extra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        Start_controls()
    End Sub
    '-----------------------------------------------------------------------------
    ' Command controls on start
    Private Sub Start_controls()
        Button3.Hide()
        ' The header patch only suits an AC3 stream with six channels, so Button3 stays hidden for
        ' anything else.
        If audio_codec = "ac3" And audio_channels = "6" Then Button3.Show()
    End Sub
    '-----------------------------------------------------------------------------
    ' Close form
    Private Sub End_controls()
        ' Show outstanding controls
        F4_controls_on()
        ' Resets the caption each button handler changed, then frees only this form; Form4 stays
        ' open.
        Form4.Label18.Text = "Audio encoding"
        Me.Dispose()
    End Sub
    '-----------------------------------------------------------------------------
    ' show Form1 and close form
    Private Sub Patch_closed()
        Bring_mtf(msbx_cf)
        Button4.Hide()
        If ac3f_num > 0 Then
            ' Registers the patched copy in Streams_wf_obj with a fixed suffix and sets caller to
            ' 99 before the message is shown.
            Streams_wf_obj.Add(output1 & "??0?P?1")
            caller = 99
            msbx_info = "Done!   " & vbLf & ac3f_num & " Audio sample(s) patched.~AC3 Patch~1"
            Show_msbx(msbx_cf)
        Else
            msbx_info = "Nothing was patched!" & vbLf & "The copied ac3 file will be deleted.~AC3 Patch~1"
            Show_msbx(msbx_cf)
            ' No frame was rewritten, so the plain stream copy from FFmpeg is removed.
            If File.Exists(output1) Then File.Delete(output1)
        End If
        ' Unlike End_controls, this path also disposes Form4 and returns to Form1.
        Form1.Show()
        Form4.Dispose()
        Me.Dispose()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        End_controls()
    End Sub
    ' Volume in db
    Private Sub Vol_dec()
        ' Cutting valset at mean_volume: drops earlier output, so the max_volume: search below
        ' sees only the result block; a missing marker empties valset, and the next search then
        ' fails as well.
        spos = valset.IndexOf("mean_volume:")
        If spos = -1 Then
            valset = ""
        Else
            valset = valset.Substring(spos)
            spos = valset.IndexOf(" dB")
        End If

        spos = valset.IndexOf("max_volume:")
        If spos = -1 Then
            valset = ""
        Else
            ' Needs at least 20 characters after max_volume:. The label and its space fill indexes
            ' 0 to 11, so index 12 holds the sign or first digit.
            valset = valset.Substring(spos, 20)
            spos = valset.IndexOf(" dB")
            ' Example: "max_volume: -3.5 dB" has " dB" at 16, so Substring(13, 3) gives "3.5",
            ' reported as the gain.
            If valset.Substring(12, 1) = "-" Then
                valset = valset.Substring(13, spos - 13)
            Else
                valset = valset.Substring(12, spos - 12)
            End If
        End If
        ' A 0.0 dB peak leaves no headroom, so it is cleared and reported as no gain found.
        If valset = "0.0" Then valset = ""
    End Sub

    ' Patch AC3 5.1 sound
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Form4.Label18.Text = "Patching AC3: 2ch --> 5.1ch"
        ' The routine is an Async Sub, so control returns here at its first Await and the form
        ' hides while FFmpeg runs.
        AC3_header_Change()
        Me.Hide()
    End Sub
    ' Volume detection
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form4.Label18.Text = "Audio volume detection"
        Volumedetect1()
        Me.Hide()
    End Sub
    ' Spectrogram
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form4.Label18.Text = "Audio spectrogram"
        Audio_spec()
        Me.Hide()
    End Sub

    ' Hide form4 controls
    Private Sub F4_controls_off()
        Form4.Button1.Hide() : Form4.Button7.Hide() : Form4.Button8.Hide() : Form4.CheckBox1.Hide() : Form4.Button2.Hide()
    End Sub
    Private Sub F4_controls_on()
        Form4.Label23.Hide()
        ' In a single-line If every statement after Then is conditional, so Button1 and Button7
        ' both depend on not_allwd, while the next line's controls always return.
        If Form4.not_allwd = 0 Then Form4.Button1.Show() : Form4.Button7.Show()
        Form4.Button8.Show() : Form4.CheckBox1.Show() : Form4.Button2.Show()
    End Sub
    ' ================= Volume detection
    Private Async Sub Volumedetect1()
        Call F4_controls_off()
        ' Only stream 0:<index> is mapped; volumedetect reads it and the null muxer discards the
        ' output, so no file is written.
        Dim audstreamorder As String = " -map 0:" & Form4.Label6.Text
        zeile = "-i " & Chr(34) & InputVideo & Chr(34) & audstreamorder & " -af " & Chr(34) & "volumedetect" & Chr(34) & " -vn -sn -dn -f null -"
        ' show command string?
        If show_cmd = 1 Then
            If MessageBox.Show("FFmpeg.exe " & zeile, "FFmpeg Command Line", MessageBoxButtons.OKCancel) = DialogResult.Cancel Then
                F4_controls_on()
                Me.Dispose()
                Exit Sub
            End If
        End If
        Form4.Label23.Text = "For a correct audio analysis the whole file must be scanned. This may take some time..."
        Form4.Label23.Show()
        Await Myproc_Doit(Form4.ProgressBar1, Form4.Label1, Form4.Label3, dursecms, zeile, "AEVD?", msbx_cf)
        If aborted = 0 Then
            Bring_mtf(msbx_cf)
            Vol_dec()
            Form4.Label23.Hide()
            msbx_info = "Gain " & valset & " db found.~Audio volumedetect result~1"
            If valset = "" Then msbx_info = "No gain found.~Audio volumedetect result~1"
            Show_msbx(msbx_cf)
        Else
            Bring_mtf(msbx_cf)
            valset = ""
        End If
        ' Called after success and abort alike; on abort valset is empty.
        Form4.Vol_det()
        End_controls()
    End Sub
    '=========================================================== AC3 audio patch
    Private Async Sub AC3_header_Change()
        Call F4_controls_off()
        output1 = Path.Combine(destination_folder, output & "_" & Form4.Label6.Text & "_A_patched" & ext_select)
        Call Out_file_check(output1)
        Form4.Label4.Text = String.Format("{0, -16}{1}", "Target file:", Path.GetFileName(output1))
        Form4.Label4.Show()
        ' -c:a copy writes the audio unchanged, so its frames can then be patched byte by byte in
        ' the copy.
        zeile = "-hide_banner -loglevel error -stats -y -i " & Chr(34) & InputVideo & Chr(34) _
                & " -map 0:" & Form4.Label6.Text & " -vn -sn -dn -c:a copy " & writing_app
        saveas = Chr(34) & output1 & Chr(34)
        zeile &= saveas
        ' show command string?
        If show_cmd = 1 Then
            If MessageBox.Show("FFmpeg.exe " & zeile, "FFmpeg Command Line", MessageBoxButtons.OKCancel) = DialogResult.Cancel Then
                F4_controls_on()
                Me.Dispose()
                Exit Sub
            End If
        End If
        Await Myproc_Doit(Form4.ProgressBar1, Form4.Label1, Form4.Label3, dursecms, zeile, "?", msbx_cf)
        If aborted = 1 Then
            Aborted_check(output1, msbx_cf)
            End_controls()
            Exit Sub
        End If
        ' FFmpeg wrote no copy: nothing is patched, as Patch_closed tells.
        If Not File.Exists(output1) Then
            Patch_closed()
            Exit Sub
        End If
        '+++++++++++++++++
        ' Batch processing for AC3 header change
        '   Find all frames
        Dim ret_var As Integer = 0, s_pos As Integer = 0, last_pos As Integer = 0, s_pos2 As Integer ' Counter, search position, last changed frame position and frame distance
        Dim ks As Integer ' Counter of identical header values
        ' Open and read file
        ' Find frame start label in binary
        ' Reading file in bytes
        Dim br As New BinaryReader(File.Open(output1, FileMode.Open))
        Dim lngth As Long = br.BaseStream.Length
        br.BaseStream.Seek(0, SeekOrigin.Begin)
        Dim frame_head As Byte() = br.ReadBytes(8)
        ' Bytes 5 and 6 of the first frame are the reference value; frames carrying them are
        ' ignored by the search below.
        Dim comk As Byte() = frame_head.Skip(5).Take(2).ToArray()
        Do While ret_var = 0
            ' Steps 16 bytes at a time from offset 16, so the first frame must start at 0 and the
            ' next sync word is only found on a 16-byte boundary.
            s_pos = s_pos + 16
            If s_pos > (lngth - 1) Then Exit Do
            br.BaseStream.Seek(s_pos, SeekOrigin.Begin)
            frame_head = br.ReadBytes(8)
            ' 11 and 119 are 0x0B 0x77, the AC3 sync word; the first hit becomes s_pos2, used as a
            ' fixed frame length for the whole file.
            If frame_head(0) = 11 And frame_head(1) = 119 Then
                s_pos2 = s_pos
                ret_var = 1
            End If
        Loop
        ' comc starts equal to comk, so the first differing frame always counts as a new value.
        Dim comc As Byte() = comk
        If s_pos2 > 0 Then
            ' Visits only multiples of s_pos2 and stops 16 bytes before the end so eight header
            ' bytes can still be read.
            For i = s_pos2 To lngth - 16 Step s_pos2
                br.BaseStream.Seek(i, SeekOrigin.Begin)
                frame_head = br.ReadBytes(8)
                If frame_head(0) = 11 And frame_head(1) = 119 Then
                    selected = frame_head.Skip(5).Take(2).ToArray()
                    ' A new value restarts ks at 1 and records its offset in last_pos; repeats add
                    ' to ks, while frames matching comk leave it alone. Example: values X, X, then
                    ' Y ten times put last_pos at the first Y and reach ks 10.
                    If Not (selected.SequenceEqual(comk)) Then
                        If Not (selected.SequenceEqual(comc)) Then
                            comc = selected
                            last_pos = CInt(i)
                            ks = 1
                        Else
                            ks = ks + 1
                        End If
                    End If
                    If ks = 10 Then Exit For
                End If
            Next
        End If
        br.Close()
        '--------------------------
        ' Detect packet header 0B770000 and change the 6th and 7th byte.
        ' This way we identify the header since 0B770000 occures also randomly within AC3 data.
        ret_var = 0

        ' We need 10 confirmations to continue
        If ks = 10 Then
            Using bw As New BinaryWriter(File.Open(output1, FileMode.Open))
                ' With the Next increment, adding s_pos2 - 1 moves frame_pos by s_pos2. Example:
                ' s_pos2 1536 and last_pos 3072 patch the frames at 0 and 1536, so ret_var is 2.
                For frame_pos As Integer = 0 To last_pos - 1
                    bw.Seek(frame_pos + 5, SeekOrigin.Begin)
                    ' selected still holds the value confirmed ten times in the search.
                    bw.Write(selected)
                    ret_var = ret_var + 1
                    frame_pos = frame_pos + (s_pos2 - 1)
                Next
                bw.Close()
            End Using
        End If
        '--------------
        Select Case ret_var
            Case 0
                Form4.Label23.Text = String.Format("{0, -15}{1}", messages, "No changes are made to the target file")
            Case 1
                Form4.Label23.Text = String.Format("{0, -15}{1}", messages, "1 AC3 Audio sample from target file successfully patched")
            Case Is > 1
                Form4.Label23.Text = String.Format("{0, -15}{1}", messages, ret_var & " AC3 Audio samples from target file successfully patched")
        End Select
        Form4.Label23.Show()
        ' Set flag and finish
        ac3f_num = ret_var
        Call Patch_closed()
    End Sub
    ' Audio Spectrogram
    Private Async Sub Audio_spec()
        f4_lb23 = 0
        Call F4_controls_off()
        Form4.Label23.Text = "Audio file scanning in progess... Please be patient..."
        Dim audstream As String = "[0:" & Form4.Label6.Text.Trim & "]"
        Dim outstr = Path.Combine(destination_folder, output & "_spectrogram.jpg")
        ' showspectrumpic renders the whole stream as one 1280x720 picture; -y replaces an earlier
        ' one of the same name.
        zeile = " -y -i " & Chr(34) & InputVideo & Chr(34) & " -lavfi " & audstream & "showspectrumpic=s=1280x720 " & Chr(34) & outstr & Chr(34)
        ' show command string?
        If show_cmd = 1 Then
            If MessageBox.Show("FFmpeg.exe " & zeile, "FFmpeg Command Line", MessageBoxButtons.OKCancel) = DialogResult.Cancel Then
                F4_controls_on()
                Me.Dispose()
                Exit Sub
            End If
        End If
        ' Flash is not awaited, so it keeps toggling Label23 on the UI thread while Myproc_Doit
        ' runs.
        Flash()
        Await Myproc_Doit(Form4.ProgressBar1, Form4.Label1, Form4.Label3, dursecms, zeile, "AESP?", msbx_cf)

        ' Flash stops at its next 500 ms tick, leaving the label as the last toggle set it, with
        ' its text now empty.
        f4_lb23 = 1
        Form4.Label23.Text = ""
        If File.Exists(outstr) Then
            ' Waits for the viewer to close before offering to delete, off the UI thread. A viewer
            ' the shell hands the file to starts no process of its own.
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                ' Mono: the desktop's viewer, given the path with "/" (t_folder ends in "\").
                Await Task.Run(Sub() Process.Start("xdg-open", Chr(34) & outstr.Replace("\", "/") & Chr(34)).WaitForExit())
            Else
                Await Task.Run(Sub() Process.Start(outstr)?.WaitForExit())
            End If
            ' Check for existing spectrograms and delete if wished
            If Directory.GetFiles(destination_folder, "*_spectrogram.jpg").Length > 0 Then
                msbx_info = "There are audio spectrograms in the target folder." & vbLf & "Do you want to delete them?~Audio spectrogram pics found!~2"
                Show_msbx(msbx_cf)
                If msbx_result = 1 Then
                    Dim fileList As String() = IO.Directory.GetFiles(destination_folder, "*_spectrogram.jpg", IO.SearchOption.TopDirectoryOnly)
                    ' The loop variable File hides System.IO.File inside the loop, so the delete
                    ' call is qualified with IO.
                    For Each File As String In fileList
                        IO.File.Delete(File)
                    Next
                End If
            End If
        End If
        End_controls()
    End Sub

    Private Async Sub Flash()
        Do
            ' The flag is tested only after each toggle, so the label always toggles at least
            ' once.
            Await Task.Delay(500)
            Form4.Label23.Visible = (Not Form4.Label23.Visible)
        Loop Until f4_lb23 = 1
    End Sub

End Class
End Namespace
