' Lets the user pick the chapters used for muxing: keep the embedded ones, load an external text
' file, or type start times and titles and write them as an FFmetadata file. The choice is held in
' the shared values chapters_type, chapters_activated and Chapters_Source. Each button handler
' sets these and then calls Chapters_0, which redraws buttons and labels from them. Button1_Click
' checks and collects typed entries in chapters_obj, and Button2_Click turns them into a file
' through Create_Chapters. Button6_Click builds an FFplay command that previews the source with a
' running timestamp.
Namespace clever_FFmpeg_GUI
Public Class Chapters_form

    ''' <summary>
    ''' Holds the quoted argument string for the Notepad process and, later, the FFplay command
    ''' line.
    ''' </summary>
    Dim zeile As String = ""
    ''' <summary>
    ''' Source path copied from Form7.In_file on load; when empty, the source label is hidden and no
    ''' chapter entry group is offered.
    ''' </summary>
    Dim New_input As String = ""
    ''' <summary>
    ''' Cleared on load; Chapters_clean reads and rewrites the file at this path.
    ''' </summary>
    Dim new_output As String = ""
    ''' <summary>
    ''' Number in the default title of the next entry; reset to 1 whenever entry restarts and raised
    ''' by one after each accepted chapter.
    ''' </summary>
    Dim chapters_counter As Integer = 0
    ''' <summary>
    ''' Start text of the last accepted chapter; Button1_Click treats "00:00:00" as no previous
    ''' chapter and restores the box to this value after an error.
    ''' </summary>
    Dim Chapter_last_start As String = ""
    ''' <summary>
    ''' Entries are "HH:mm:ss-Title" in the order added; Button1_Click keeps the start times
    ''' strictly ascending.
    ''' </summary>
    Dim chapters_obj As New List(Of String)

    ''' <summary>
    ''' ORs one extra bit into the extended window style and keeps every style the base class
    ''' already set; Windows reads it when the handle is created.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' New_input must be set before Show_Buttons, which tests it, and Chapters_0 runs last so its
    ''' visibility choices override the ones made by Show_Buttons.
    ''' </summary>
    Private Sub Chapters_form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = "clever FFmpeg-GUI v" & Me.ProductVersion & "   © by CaldaLia"
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        New_input = Form7.In_file

        Track_test_X()
        new_output = ""
        Label26.Text = Show_d(change_destination)
        Show_Buttons()
        active_form = Me.Name

        If New_input <> "" Then
            FP_Info()
            ' Label24 is shown only when HDR_type is non-empty after FP_Info has run.
            If HDR_type <> "" Then
                Label24.Text = HDR_type
                Label24.Show()
            End If
            ' The {0, -15} format pads "Source file:" to 15 characters, left-aligned, so the file
            ' name starts in a fixed column.
            Label20.Text = String.Format("{0, -15}{1}", "Source file:", System.IO.Path.GetFileName(New_input))
            new_output = ""
            valset = ""
        Else
            Label20.Hide()
        End If
        Label17.Show()
        Chap_help.Show()
        Chapters_0()
    End Sub

    ''' <summary>
    ''' Runs when the FFplay command is cancelled; with more than one chapter found, it strips the
    ''' metadata header and sets the count back to 1.
    ''' </summary>
    Private Sub P_closed()
        If Form7.chp_found > 1 Then
            Chapters_clean()
            Form7.chp_found = 1
        End If
    End Sub

    ''' <summary>
    ''' The hidden DomainUpDown4 keeps only the first comma field of selected_stream, e.g. "0:1,eng"
    ''' gives "0:1"; its SelectedItem later feeds Label14 and the -vst argument.
    ''' </summary>
    Private Sub Track_test_X()
        DomainUpDown4.Items.Clear()
        DomainUpDown4.Items.Add(selected_stream.Split(",")(0))
        DomainUpDown4.SelectedItem = DomainUpDown4.Items(0)
        DomainUpDown4.Hide()
        Display()
    End Sub

    ''' <summary>
    ''' Fills the info labels from row Form7.DGV_idx of Form7.DataGridView1. With s_v &gt; 0 the
    ''' video layout reads columns 25 and 16 (fps); otherwise column 4 is used and the fps labels
    ''' are blanked.
    ''' </summary>
    Private Sub Display()
        Dim rw_idx As Integer = Form7.DGV_idx
        Label2.Show()
        Label14.Text = DomainUpDown4.SelectedItem

        If Form7.s_v > 0 Then
            Label13.Text = Form7.DataGridView1.Item(25, rw_idx).Value
            Label15.Text = Form7.DataGridView1.Item(3, rw_idx).Value
            ' str_result is assigned from column 18 just before TimeConversion1, and Label40 then
            ' takes time_lab.
            str_result = Form7.DataGridView1.Item(18, rw_idx).Value
            TimeConversion1()
            Label40.Text = time_lab
            Label41.Text = Form7.DataGridView1.Item(16, rw_idx).Value & " fps"
            Label42.Text = Form7.DataGridView1.Item(25, rw_idx).Value
            Label44.Text = Form7.DataGridView1.Item(13, rw_idx).Value
            Label22.Text = "Video Offset"
        Else
            Label13.Text = Form7.DataGridView1.Item(4, rw_idx).Value
            Label15.Text = Form7.DataGridView1.Item(3, rw_idx).Value
            str_result = Form7.DataGridView1.Item(18, rw_idx).Value
            TimeConversion1()
            Label40.Text = time_lab
            Label41.Text = ""
            Label42.Text = ""
            Label44.Text = Form7.DataGridView1.Item(13, rw_idx).Value
            Label22.Text = "Audio Offset"
        End If
    End Sub

    ''' <summary>
    ''' Keeps ";FFMETADATA1", then two line breaks, then everything from the first "[CHAPTER]" on,
    ''' dropping any global tags in between. Both markers must be present, with the header first.
    ''' </summary>
    Private Sub Chapters_clean()
        Dim sr As IO.StreamReader = IO.File.OpenText(new_output)
        Text = sr.ReadToEnd

        sr.Close()
        Dim pos_start As Integer = Text.IndexOf(";FFMETADATA1")
        Dim pos_end As Integer = Text.IndexOf("[CHAPTER]")
        ' ";FFMETADATA1" has 12 characters and is kept whole.
        Text = Text.Substring(0, pos_start + 12) & vbCrLf & vbCrLf & Text.Substring(pos_end)

        System.IO.File.WriteAllText(new_output, Text)

    End Sub

    ''' <summary>
    ''' Closing disposes the help window as well as the form itself.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Chap_help.Dispose()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' When a source exists, Form7.chp_found = 1 and no chapter type has been chosen yet, embedded
    ''' chapters become the active default.
    ''' </summary>
    Private Sub Show_Buttons()
        Label2.Hide()
        Label17.Hide()
        GroupBox1.Hide()
        If Form7.s_v = 0 Then
            Button6.Hide()
        End If

        If New_input <> "" Then
            GroupBox1.Show()
            If Form7.chp_found = 1 AndAlso String.IsNullOrEmpty(chapters_type) Then
                chapters_type = "E"
                chapters_activated = 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the buttons and labels from chapters_type: "C" created, "E" embedded, "F" external
    ''' file, and "" or "N" none, which also resets manual entry.
    ''' </summary>
    Private Sub Chapters_0()
        GroupBox1.Hide()
        Button8.Show()
        Button7.Hide()
        Button2.Hide()
        Button4.Hide()
        Button3.Hide()
        Button5.Show()
        Label6.Show()
        ' GroupBox5 sits at a fixed fraction of the form size, e.g. a 1000 x 500 form puts it at
        ' (526, 311).
        GroupBox5.Location = New Point(Int(Me.Width * 0.526498), Int(Me.Height * 0.623188))
        GroupBox5.Show()
        GroupBox3.Show()
        GroupBox4.Show()

        Select Case chapters_type
            Case "C"
                Label17.Text = "Created chapters"
                Button4.Hide()
                Button7.Show()
                ToolTip1.SetToolTip(Button7, "Deactivate the created chapters for muxing.")
                Button3.Show()
            Case "", "N"
                ' Button4 is offered only when the source carries embedded chapters to switch back
                ' to.
                If Form7.chp_found > 0 Then
                    Button7.Hide()
                    Button4.Show()
                    ToolTip1.SetToolTip(Button4, "Activate the embedded chapters for muxing.")
                    Button2.Hide()
                End If
                Label17.Text = "None"
                GroupBox1.Show()

                If GroupBox1.Visible = True Then
                    ' The entries start anew with the list shown.
                    chapters_obj.Clear()
                    RichTextBox1.Text = ""
                    MaskedTextBox1.Text = "000000"
                    Chapter_last_start = MaskedTextBox1.Text
                    chapters_counter = 1
                    MaskedTextBox2.Text = "Chapter " & chapters_counter.ToString
                    MaskedTextBox1.Select()
                End If
            Case "E"
                Label17.Text = "Embedded chapters"
                Button4.Hide()
                Button7.Show()
                ToolTip1.SetToolTip(Button7, "Deactivate the embedded chapters for muxing.")
                ' Embedded chapters need no file, so the path is cleared and Label2 shows no
                ' chapters file below.
                Chapters_Source = ""
            Case "F"
                Label17.Text = "External File chapters"
                Button4.Hide()
                Button7.Show()
                ToolTip1.SetToolTip(Button7, "Deactivate the external chapters for muxing.")
                Button3.Show()
        End Select

        If chapters_activated = 1 And Chapters_Source IsNot "" Then
            Label2.Text = String.Format("{0, -16}{1}", "Chapters file:", System.IO.Path.GetFileName(Chapters_Source))
            Label2.Show()
        End If


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Create_Chapters()
        GroupBox1.Hide()

    End Sub

    ''' <summary>
    ''' Does nothing when no entries exist. An extra "Start" chapter spans from 0 to 1 ms before the
    ''' first entry, and each entry ends 1 ms before the next one starts; the last ends at dursecms.
    ''' With "00:01:30-Intro" and "00:05:00-Main": Start 0..89999, Intro 90000..299999, Main
    ''' 300000..dursecms.
    ''' </summary>
    Private Sub Create_Chapters()

        If chapters_obj.Count > 0 Then

            Dim utf8WithoutBom As New System.Text.UTF8Encoding(False)
            Dim writer As System.IO.StreamWriter
            Dim ctext As String = ""
            Dim cstart As String = ""
            Dim cend As String = ""
            Dim ctitle As String = ""

            ' Writes UTF-8 without a byte order mark and overwrites the file; SetLength(0) below
            ' also empties the stream before the header goes in.
            writer = My.Computer.FileSystem.OpenTextFileWriter(Chapters_Source, False, utf8WithoutBom)

            Dim tgStream As System.IO.Stream = writer.BaseStream
            tgStream.SetLength(0)

            writer.WriteLine(";FFMETADATA1")
            writer.WriteLine("")
            writer.WriteLine("[CHAPTER]")
            writer.WriteLine("TIMEBASE=1/1000")
            writer.WriteLine("START=000")
            ' ".000" is appended so TimeSpan.Parse reads the "HH:mm:ss" part, e.g. "00:01:30.000"
            ' gives 90 s, then 90000 - 1 = 89999 ms.
            cend = (TimeSpan.Parse(chapters_obj(0).Split("-")(0) & ".000").TotalSeconds * 1000 - 1).ToString
            writer.WriteLine("END=" & cend)
            writer.WriteLine("title=Start")
            writer.WriteLine("")

            For i As Integer = 0 To chapters_obj.Count - 1
                ctext = chapters_obj(i)
                cstart = (TimeSpan.Parse(ctext.Split("-")(0) & ".000").TotalSeconds * 1000).ToString
                If i + 1 <= chapters_obj.Count - 1 Then
                    cend = (TimeSpan.Parse(chapters_obj(i + 1).Split("-")(0) & ".000").TotalSeconds * 1000 - 1).ToString
                Else
                    cend = dursecms
                End If
                ' The title is the text between the first and second hyphen, so "00:01:00-Part-2"
                ' gives "Part".
                ctitle = ctext.Split("-")(1).Trim()

                writer.WriteLine("[CHAPTER]")
                writer.WriteLine("TIMEBASE=1/1000")
                writer.WriteLine("START=" & cstart)
                writer.WriteLine("END=" & cend)
                writer.WriteLine("title=" & ctitle)
                writer.WriteLine("")

            Next

            ' After the file is written, the typed entries are discarded and the state switches to
            ' created chapters, which Chapters_0 then shows.
            writer.Close()
            MaskedTextBox1.Text = ""
            MaskedTextBox2.Text = ""
            RichTextBox1.Text = ""
            chapters_obj.Clear()

            Button2.Hide()
            Button5.Hide()
            Button4.Show()
            Button3.Show()
            chapters_type = "C"
            chapters_activated = 1
            Chapters_0()
        End If


    End Sub

    ''' <summary>
    ''' Opens Chapters_Source in Notepad only when chck_notepad is still 0 after Notepad_check. The
    ''' loop polls HasExited, so the handler returns only once the editor is closed.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim chck_notepad As Integer = 0
        Notepad_check(chck_notepad, msbx_cf)

        If chck_notepad = 0 Then
            zeile = Chr(34) & Chapters_Source & Chr(34)
            Ntp_proc.StartInfo.Arguments = zeile
            Ntp_proc.Start()
            Do While Ntp_proc.HasExited = False
            Loop
            Ntp_proc.Close()
        End If


    End Sub

    ''' <summary>
    ''' The dialog starts in the source file's folder; OK makes the chosen file the active external
    ''' chapters ("F"), and Cancel hides its edit button and label. Chapters_0 runs in both cases.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim New_chapter As New OpenFileDialog
        New_chapter.Title = "Open Chapters Text File"
        New_chapter.Multiselect = False
        New_chapter.Filter = "Chapter Files|*.txt|All Files|*.*"
        New_chapter.InitialDirectory = System.IO.Path.GetDirectoryName(New_input)

        SendKeys.Send("{HOME 10}")
        If New_chapter.ShowDialog() = DialogResult.OK Then
            Chapters_Source = New_chapter.FileName
            chapters_activated = 1
            chapters_type = "F"
        Else
            Button3.Hide()
            Label2.Hide()
        End If
        Chapters_0()

    End Sub

    ''' <summary>
    ''' Switches back to the chapters embedded in the source.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        chapters_activated = 1
        chapters_type = "E"
        Chapters_0()

    End Sub

    ''' <summary>
    ''' Deactivates the current chapters. If the chapter file exists, the user is asked whether to
    ''' delete it; on yes, the file is deleted, and the last Streams_wf_obj entry whose text before
    ''' "?" equals the path is removed, one entry at most. Manual entry then restarts and the state
    ''' becomes "N" with no source.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        If IO.File.Exists(Chapters_Source) Then
            msbx_info = "Do you want delete " & vbLf & System.IO.Path.GetFileName(Chapters_Source) & "?~" & System.IO.Path.GetFileName(Chapters_Source) & "~2"
            Show_msbx(msbx_cf)
            Bring_mtf(Chap_help)
            If msbx_result = 1 Then
                If System.IO.File.Exists(Chapters_Source) Then
                    System.IO.File.Delete(Chapters_Source)
                End If

                For i As Integer = Streams_wf_obj.Count - 1 To 0 Step -1
                    If Streams_wf_obj(i).Split("?")(0) = Chapters_Source Then
                        Streams_wf_obj.RemoveAt(i)
                        Exit For
                    End If
                Next
            End If

        End If
        GroupBox1.Show()
        MaskedTextBox1.Text = "000000"
        Chapter_last_start = MaskedTextBox1.Text
        chapters_counter = 1
        MaskedTextBox2.Text = "Chapter " & chapters_counter.ToString
        MaskedTextBox1.Select()

        chapters_activated = 0
        chapters_type = "N"
        Chapters_Source = ""
        Label2.Text = String.Format("{0, -16}{1}", "Target file:", "Chapters.txt")
        Label2.Hide()
        Label2.Hide()
        Button7.Hide()
        Button5.Show()
        Chapters_0()
    End Sub

    ''' <summary>
    ''' Accepts one chapter only if the text parses exactly as "HH:mm:ss". It is rejected if its
    ''' start is 0, beyond dursecms, or not later than the previous start. Times are compared as
    ''' millisecond strings through Val, e.g. a previous "00:01:30" gives 90000, so "00:01:30" is
    ''' refused as equal.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' chp_l is local and starts at 0 on every click, so each accepted entry calls
        ' Show_chp_label again.
        Dim chp_l As Integer = 0
        Dim dateValue As DateTime
        If Not DateTime.TryParseExact(MaskedTextBox1.Text, "HH:mm:ss", Nothing,
             Globalization.DateTimeStyles.NoCurrentDateDefault, dateValue) Then
            msbx_info = "This isn't a valid time format." & "~Start Time Error!~1"
            Show_msbx(msbx_cf)
            Bring_mtf(Chap_help)
            MaskedTextBox1.Text = Chapter_last_start
            MaskedTextBox1.Select()
        Else

            Dim start As String = (TimeSpan.Parse(MaskedTextBox1.Text).TotalSeconds * 1000).ToString
            Dim last_start As String
            If Chapter_last_start <> "00:00:00" Then
                last_start = (TimeSpan.Parse(Chapter_last_start).TotalSeconds * 1000).ToString
            Else
                last_start = "-1"
            End If

            If Val(start) = 0 Then
                msbx_info = "Start time 0 isn't admitted." & vbLf & "Please correct the start time." & "~Chapter start time error!~1"
                Show_msbx(msbx_cf)
                Bring_mtf(Chap_help)
                MaskedTextBox1.Select()
            ElseIf Val(start) > Val(dursecms) Then
                msbx_info = "Start time greater than stream duration." & vbLf & "Please correct the start time." & "~Chapter start time error!~1"
                Show_msbx(msbx_cf)
                Bring_mtf(Chap_help)
                MaskedTextBox1.Text = Chapter_last_start
                MaskedTextBox1.Select()
            ElseIf Val(start) <= Val(last_start) Then
                msbx_info = "Start time smaller or equal than previous chapter start time." & vbLf & "Please correct the start time." & "~Chapter start time error!~1"
                Show_msbx(msbx_cf)
                Bring_mtf(Chap_help)
                MaskedTextBox1.Text = Chapter_last_start
                MaskedTextBox1.Select()
            Else
                chapters_obj.Add(MaskedTextBox1.Text & "-" & MaskedTextBox2.Text)
                RichTextBox1.Text += MaskedTextBox1.Text & "-" & MaskedTextBox2.Text & " " & vbLf
                chapters_counter += 1
                MaskedTextBox2.Text = "Chapter " & chapters_counter.ToString
                ' One entry such as "00:00:10-Chapter 1 " plus a line feed is already longer than
                ' 7 characters, so the first accepted chapter reveals the file label and Button2.
                If RichTextBox1.TextLength > 7 And chp_l = 0 Then
                    Show_chp_label(chp_l)
                End If

                Chapter_last_start = MaskedTextBox1.Text
                MaskedTextBox1.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fixes the target as "Created_chapters.txt" in destination_folder, shows it, and offers
    ''' Button2 to write the file; chp_l is set to 1 for the caller.
    ''' </summary>
    Private Sub Show_chp_label(ByRef chp_l As Integer)
        Chapters_Source = IO.Path.Combine(destination_folder, "Created_chapters.txt")
        Label2.Text = String.Format("{0, -16}{1}", "Chapters file:", System.IO.Path.GetFileName(Chapters_Source))
        Label2.Show()
        Button2.Show()
        chp_l = 1
    End Sub

    ''' <summary>
    ''' The aspect ratio is height over width taken from Label13, e.g. "1920 x 1080" gives 0.5625,
    ''' so p_height 360 gives p_width Int(360 / 0.5625 / 2) * 2 = 640. Preview_within_bounds then
    ''' supplies the two scale values.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Chap_help.Dispose()
        FL_Info()


        Dim act_res1 As String = Label13.Text.Split("x")(0).Trim()
        Dim act_res2 As String = Label13.Text.Split("x")(1).Trim()
        Dim act_ar As Double = Val(act_res2) / Val(act_res1)
        Dim ar_res As New List(Of String)
        Dim xcnt As Integer = 0
        Dim ycnt As Integer = p_height
        Dim xywh As String
        Dim p_width As Object = Int(Val(p_height) / act_ar / 2) * 2
        Preview_within_bounds(p_width, ycnt, xcnt, act_ar, ar_res)

        xywh = "scale=" & ar_res(0) & ":" & ar_res(1)

        pl_start = "0"

        ' ast holds text such as " -ast 1"; Substring(6) skips " -ast " to get the stream, and
        ' when A_streams lacks it, the first listed audio stream is used instead.
        If A_streams.Length = 0 Then
            ast = ""
        Else
            If ast <> "" Then
                If A_streams.Contains(ast.Substring(6)) = False Then
                    ast = " -ast " & A_streams.Split(",")(0)
                End If
            End If
        End If

        ' The start-time dialog appears only when A_streams splits into three or more comma
        ' fields; otherwise playback starts at pl_start "0".
        If A_streams.Split(",").Count - 1 > 1 Then
            form_pos = Me.Left & "?" & Me.Top
            Pvw_start.ShowDialog(Me)
            Do While Pvw_start.Visible = True

            Loop
        End If

        ' The command seeks to pl_start, picks the video and audio streams, scales the picture,
        ' and draws the presentation time as h:m:s centred near the bottom. Colons inside the
        ' filter are escaped with backslashes, and -sn turns subtitles off.
        zeile = "-ss " & pl_start &
            " -vst " & DomainUpDown4.SelectedItem &
            ast &
            " -vf " & xywh &
            ",drawtext=text=" & Chr(39) &
                                "%{pts\:hms}" &
            ":fontfile=C\:/Windows/Fonts/segoeui.ttf" &
            ":fontsize=20" &
            ":box=1" &
            ":x=(w-tw)/2:y=h-(2*lh)" & Chr(39) &
             " -sn " & Chr(34) & New_input & Chr(34)

        ' With show_cmd = 1 the user sees the full command first, and Cancel runs P_closed instead
        ' of playing.
        If show_cmd = 1 Then
            If MessageBox.Show("FFplay.exe " & zeile,
                           "FFplay Command Line",
                                MessageBoxButtons.OKCancel) = DialogResult.Cancel Then
                P_closed()
                Exit Sub
            End If
        End If

        Play_it(zeile)

        Chap_help.Show()

    End Sub

    ''' <summary>
    ''' Sends Home on focus so typing starts at the first character of the mask.
    ''' </summary>
    Private Sub MaskedTextBox1_Enter(sender As Object, e As EventArgs) Handles MaskedTextBox1.Enter
        SendKeys.Send("{HOME}")

    End Sub

    Private Sub MaskedTextBox2_Enter(sender As Object, e As EventArgs) Handles MaskedTextBox2.Enter
        SendKeys.Send("{HOME}")

    End Sub

    ''' <summary>
    ''' Stores the form position as "Left?Top" in form_pos before Form38 is shown.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs)
        form_pos = Me.Left & "?" & Me.Top
        Form38.Show()

    End Sub
    ''' <summary>
    ''' Every move snaps this form back to msbx_cf's location. The base method is not called, so
    ''' LocationChanged handlers are not raised.
    ''' </summary>
    Protected Overrides Sub OnLocationChanged(e As EventArgs)
        Me.Location = msbx_cf.Location
    End Sub


End Class
End Namespace
