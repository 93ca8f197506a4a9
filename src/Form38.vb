' Manages a queue of batch FFmpeg tasks. Each task is stored as a '?'-separated record in
' BT_open_obj and shown as one row of DataGridView1: columns 2–7, 8 and 10 hold the record's
' fields, column 0 marks a task as selected and column 9 marks it as executed. Dropped files
' become new tasks, either error scans or copies of task 0 with their input and output paths
' rewritten. The start button runs the visible selected rows one after another through
' Myproc_Doit, keeps Windows awake meanwhile, records finished outputs in Streams_wf_obj and
' removes executed rows. After the grid is reordered or rows are deleted, BT_open_recreate must
' run so the list matches the grid again. P_closed then decides whether to quit, shut down or open
' another form.
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.InteropServices


Namespace clever_FFmpeg_GUI
Public Class Form38
    ''' <summary>
    ''' Number of selected tasks still to run. Streams_selected_count sets it and the run loop
    ''' counts it down to update the "Tasks:" label.
    ''' </summary>
    Dim task_cntr As Integer = 0
    ''' <summary>
    ''' Output path of the task most recently built or executed. Zero_file passes it to
    ''' Aborted_check, and Avs_related_delete derives the index-file prefix from it.
    ''' </summary>
    Dim output1 As String
    ''' <summary>
    ''' Flag values for the Win32 SetThreadExecutionState call. When combined with Or, ES_CONTINUOUS
    ''' makes the requirement last until a later call changes it.
    ''' </summary>
    Private Enum EXECUTION_STATE As Integer
        ES_SYSTEM_REQUIRED = &H1
        ES_DISPLAY_REQUIRED = &H2
        ES_CONTINUOUS = &H80000000
    End Enum
    <DllImport("kernel32", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)>
    Private Shared Function SetThreadExecutionState(ByVal esflags As EXECUTION_STATE) As EXECUTION_STATE
    End Function
    ''' <summary>
    ''' Asks Windows to keep both the system and the display awake for the whole batch, because
    ''' ES_CONTINUOUS is included. PowerSaveOn must be called afterwards to release this.
    ''' </summary>
    Private Function PowerSaveOff()
        ' kernel32 exists only on Windows.
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Return Nothing
        Return SetThreadExecutionState(EXECUTION_STATE.ES_SYSTEM_REQUIRED Or EXECUTION_STATE.ES_DISPLAY_REQUIRED Or EXECUTION_STATE.ES_CONTINUOUS)
    End Function
    Private Function PowerSaveOn() As EXECUTION_STATE
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Return Nothing
        ' Passing ES_CONTINUOUS alone clears the earlier system and display requirements, so
        ' normal sleep rules apply again.
        Return SetThreadExecutionState(EXECUTION_STATE.ES_CONTINUOUS)
    End Function
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' Adds one more extended window style bit to the base parameters before the window is
            ' created.
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property
    Private Sub Form38_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "clever FFmpeg-GUI v" & ProductVersion & "   © by CaldaLia"
        ' Every path that leaves this form stores form_pos as "left?top". For example, "120?80"
        ' places the window at x 120, y 80.
        Me.Location = New Point(CInt(form_pos.Split("?")(0)), CInt(form_pos.Split("?")(1)))
        msbx_cf = Me
        Me.BackColor = bg_color_code
        active_form = Me.Name
        ' Marks this form as the caller. P_closed later replaces this with 99 when the queue
        ' emptied by running rather than by deleting every task.
        caller = 38
        Label26.Text = Show_d(change_destination)
        Button4.Hide()
        Label4.Hide()
        Label6.Hide()
        Label7.Hide()
        Button7.Hide()
        GroupBox2.Hide()
        Label11.Text = "To reorder the tasks, first swap index numbers (Idx), then click Swap tasks button."
        ' Keeps Label2's designer text so that B_sfe and the hover handlers can restore it after
        ' showing scan hints or an FFmpeg command line.
        LB2_txt = Label2.Text
        Label18.Select()
        DGV_extras()
        'REM --- Substitute old version vlues ---
        Test_ms()
        ' In scan mode the batch type is fixed before the grid is filled. Check_batch0 and B_sfe
        ' then treat the queue as error scans even while it is empty.
        If batch_sfe = 1 Then
            batch0_cmd = "Scan for errors:"
        End If
        'REM --- Dispose open forms ---
        Dispose_open_forms(active_form)
        ' Fills the grid from the records already held in BT_open_obj.
        Add_present_batchs()
    End Sub
    Private Sub DGV_extras()
        DataGridView1.RowHeadersVisible = False
        DataGridView1.RowsDefaultCellStyle.BackColor = Color.LightSteelBlue
        DataGridView1.RowsDefaultCellStyle.ForeColor = Color.Black
        DataGridView1.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' Typing the Idx column as Integer makes entered values parse as numbers, so sorting
        ' compares numbers rather than text.
        DataGridView1.Columns(1).ValueType = GetType(Integer)
    End Sub
    Private Sub Success()
        ' Shows the success label for one timer interval. Timer1_Tick stops the timer, so it fires
        ' only once per call.
        Label63.Show()
        Timer1.Start()
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Label63.Hide()
    End Sub
    Dim batch0_cmd As String = ""
    Private Sub B_sfe()
        ' Scan mode shows the hardware acceleration group and a hint about sleep prevention. Any
        ' other batch type hides the group and restores Label2's original text.
        If batch0_cmd = "Scan for errors:" Then
            GroupBox2.Show()
            Label2.Text = "Before adding files, select the hardware acceleration." & vbCrLf & vbCrLf & "During batch processing, sleep mode is prevented, " & vbCrLf & "so that processing is not aborted. "
        Else
            GroupBox2.Hide()
            Label2.Text = LB2_txt
        End If
    End Sub
    ''' <summary>
    ''' The fourth '?'-field of save_set is a '-'-separated triple whose third part is the hardware
    ''' acceleration name. Older values with fewer parts are padded and saved: "x" becomes "x--" and
    ''' "x-y" becomes "x-y-", and both select "none". A triple such as "x-y-cuda" selects "cuda",
    ''' and an empty third part selects "none".
    ''' </summary>
    Private Sub Test_ms()
        Dim ms As String = My.Settings.save_set
        Dim ms2 As String = ms.Split("?")(3)
        'REM --- Substitute old version vlues ---
        Select Case ms2.Split("-").Count
            Case 1
                ms2 = ms2 & "--"
                Save_ms(ms, ms2)
                DomainUpDown1.SelectedItem = "none"
            Case 2
                ms2 = ms2 & "-"
                Save_ms(ms, ms2)
                DomainUpDown1.SelectedItem = "none"
            Case 3
                'REM --- Restore saved values ---
                If ms2.Split("-")(2) = "" Then
                    DomainUpDown1.SelectedItem = "none"
                Else
                    DomainUpDown1.SelectedItem = ms2.Split("-")(2)
                End If
        End Select
    End Sub
    Private Sub Save_ms(ByRef ss0 As String, ss1 As String)
        ' Keeps the first three '?'-fields of save_set, replaces the fourth with ss1 and drops
        ' anything after it, then persists the settings at once.
        My.Settings.save_set = ss0.Split("?")(0) & "?" & ss0.Split("?")(1) & "?" & ss0.Split("?")(2) & "?" & ss1
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Pads the value the same way as Test_ms, then replaces the third part with the current
    ''' DomainUpDown1 item. For example, "x-y-none" with "vulkan" selected becomes "x-y-vulkan".
    ''' </summary>
    Private Sub Save_my_set()
        Dim ms As String = My.Settings.save_set
        Dim ms2 As String = ms.Split("?")(3)
        'REM --- Substitute old version vlues ---
        Select Case ms2.Split("-").Count
            Case 1
                ms2 = ms2 & "--"
            Case 2
                ms2 = ms2 & "-"
        End Select
        Dim newm = ms2.Split("-")(0) & "-" & ms2.Split("-")(1) & "-" & DomainUpDown1.SelectedItem
        'REM --- Saving values ---
        My.Settings.save_set = ms.Split("?")(0) & "?" & ms.Split("?")(1) & "?" & ms.Split("?")(2) & "?" & newm
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Each record is split on '?'. Field 0 is the task label and field 1 the source path, split
    ''' into the file name (column 3) and the directory (column 8). Field 2 is the duration, 3 the
    ''' FFmpeg arguments, 4 the output path, 5 goes to column 10 and 6 to column 7. Scan tasks are
    ''' drawn aquamarine and all others orange. Every row starts selected, and its Idx equals its
    ''' position in the list.
    ''' </summary>
    Private Sub Add_present_batchs()
        DataGridView1.Rows.Clear()
        ' Starts at -1 because it is incremented before use, so the first row index is 0.
        dgv_counter = -1
        For c = 0 To BT_open_obj.Count - 1
            DataGridView1.Rows.Add(1)
            dgv_counter += 1
            If BT_open_obj(dgv_counter).Split("?")(0).Contains("Scan for errors:") Then
                DataGridView1.Rows(dgv_counter).DefaultCellStyle.BackColor = Color.Aquamarine
            Else
                DataGridView1.Rows(dgv_counter).DefaultCellStyle.BackColor = Color.Orange
            End If
            DataGridView1(0, dgv_counter).Value = True
            DataGridView1(1, dgv_counter).Value = dgv_counter
            DataGridView1(1, dgv_counter).ToolTipText = "First swap index numbers (Idx), " & vbCrLf & "then click Swap tasks button."
            DataGridView1(2, dgv_counter).Value = BT_open_obj(dgv_counter).Split("?")(0)
            DataGridView1(3, dgv_counter).Value = IO.Path.GetFileName(BT_open_obj(dgv_counter).Split("?")(1))
            DataGridView1(8, dgv_counter).Value = IO.Path.GetDirectoryName(BT_open_obj(dgv_counter).Split("?")(1))
            DataGridView1(4, dgv_counter).Value = BT_open_obj(dgv_counter).Split("?")(2)
            DataGridView1(5, dgv_counter).Value = BT_open_obj(dgv_counter).Split("?")(3)
            DataGridView1(6, dgv_counter).Value = BT_open_obj(dgv_counter).Split("?")(4)
            DataGridView1(7, dgv_counter).Value = BT_open_obj(dgv_counter).Split("?")(6)
            DataGridView1(10, dgv_counter).Value = BT_open_obj(dgv_counter).Split("?")(5)
        Next
        Label4.Show()
        Streams_selected_count()
    End Sub
    ''' <summary>
    ''' Runs after a batch or after every task was deleted. Zero_file reports success or the abort,
    ''' and sleep is allowed again. A ticked shutdown or close box ends the application. Otherwise
    ''' an empty grid sends the user to the next form, and a non-empty one keeps the queue on
    ''' screen.
    ''' </summary>
    Private Sub P_closed()
        Bring_mtf(msbx_cf)
        Button7.Hide()
        Zero_file()
        PowerSaveOn()
        If CheckBox1.Checked = True Or CheckBox3.Checked = True Then
            Close_all()
        Else
            'REM --- Check used streams ---'Start up window
            If DataGridView1.Rows.Count = 0 Then
                Save_my_set()
                Dim mux_count = 0
                Dim join_count = 0
                ' Field 3 of each Streams_wf_obj record is its kind. The run loop writes "B" for
                ' remuxed and similar outputs and "C" for cuts the user chose to join.
                For c = 0 To Streams_wf_obj.Count - 1
                    Select Case Streams_wf_obj(c).Split("?")(3)
                        Case "P", "B"
                            mux_count += 1
                        Case "C"
                            join_count += 1
                    End Select
                Next
                ' caller becomes 99 only when the queue emptied by running. Deleting every task
                ' leaves caller unchanged.
                If DGV_all_deleted = 0 Then caller = 99
                form_pos = Me.Left & "?" & Me.Top
                ' The first matching case wins. Any mux record opens Form7; otherwise any join
                ' record opens Form9; otherwise Form2 opens when InputVideo is empty, and Form1
                ' opens in every other case.
                Select Case True
                    Case mux_count > 0
                        Form7.Show()
                    Case join_count > 0
                        Form9.Show()
                    Case InputVideo = ""
                        Form2.Show()
                    Case Else
                        Form1.Show()
                End Select
            Else
                Button4.Show()
                Button18.Show()
                Streams_selected_count()
            End If
        End If
    End Sub
    Private Sub Form38_FormClosing(sender As Object,
                                     e As FormClosingEventArgs) Handles Me.FormClosing
        'REM --- Close all opened forms & ffmpeg ---
        Close_all()
    End Sub
    Private Sub DGV_checkall()
        'REM --- Check all ---
        For i = 0 To DataGridView1.Rows.Count - 1
            DataGridView1(0, i).Value = True
        Next
    End Sub
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Dim clm_i = e.ColumnIndex
        Dim row_i = e.RowIndex
        ' Commits the checkbox edit at once, so Streams_selected_count reads the new value rather
        ' than the one still being edited.
        DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        If clm_i = 0 Then
            Streams_selected_count()
        End If
    End Sub
    ''' <summary>
    ''' Walks backwards so that removing a row does not shift the indexes still to be visited. Rows
    ''' with column 9 set are the ones the run loop finished. An empty grid clears the task list;
    ''' otherwise the list is rebuilt from the remaining rows.
    ''' </summary>
    Private Sub OT_remove_rows()
        'REM --- Delete selected rows ---
        For ii = DataGridView1.Rows.Count - 1 To 0 Step -1
            If DataGridView1(9, ii).Value = True Then
                DataGridView1.Rows.RemoveAt(ii)
            End If
        Next
        If DataGridView1.Rows.Count = 0 Then
            BT_open_obj.Clear()
        Else
            'REM --- Recreate BT_open_obj ---
            BT_open_recreate()
            Streams_selected_count()
        End If
    End Sub
    ''' <summary>
    ''' Sorts the grid by Column1, then shows and selects every row and renumbers column 1 as 0, 1,
    ''' 2 and so on. Each record is rebuilt from the cells in the field order Add_present_batchs
    ''' reads. The row that ends up first becomes record 0, which Add_new_source uses as the
    ''' template for dropped files.
    ''' </summary>
    Private Sub BT_open_recreate()
        'REM --- BT_open_obj sort, recreation & reindexing ---
        Dim bt_o As String
        BT_open_obj.Clear()
        If DataGridView1.Rows.Count > 0 Then
            DataGridView1.Sort(Column1, System.ComponentModel.ListSortDirection.Ascending)
            For ii = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(ii).Visible = True
                DataGridView1(0, ii).Value = True
                DataGridView1(1, ii).Value = ii
                ' Path.Combine rejoins the directory and file-name columns that were split from
                ' field 1. Field 5 is read back from column 10 and field 6 from column 7,
                ' reversing the mapping used to fill the rows.
                bt_o = DataGridView1(2, ii).Value & "?" & IO.Path.Combine(DataGridView1(8, ii).Value, DataGridView1(3, ii).Value) _
                    & "?" & DataGridView1(4, ii).Value & "?" & DataGridView1(5, ii).Value & "?" & DataGridView1(6, ii).Value _
                    & "?" & DataGridView1(10, ii).Value & "?" & DataGridView1(7, ii).Value
                BT_open_obj.Add(bt_o)
            Next
        End If
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Save_my_set()
        form_pos = Me.Left & "?" & Me.Top
        Form1.Show()
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Only raises the flag. The run loop checks aborted after each awaited task and leaves,
        ' and Zero_file later reports the abort and resets the flag.
        aborted_text = "Batch processing aborted."
        aborted = 1
    End Sub
    Private Sub Zero_file()
        ' An aborted value of 0 means the batch ended normally. Otherwise the abort is reported
        ' for the last output path, if one is set, and the flag is cleared for the next batch.
        If aborted = 0 Then
            'REM --- Success ---
            Success()
        Else
            If Not output1 = "" Then
                Aborted_check(output1, msbx_cf)
            End If
            aborted = 0
        End If
    End Sub
    Private Sub Datagridview_Info_show()
        ' Joins the label, file, duration, arguments, output and column 7 cells of every row with
        ' " $ ", one row per line, for a message box.
        Dim info = ""
        For ii = 0 To DataGridView1.Rows.Count - 1
            info = info & DataGridView1(2, ii).Value & " $ " & DataGridView1(3, ii).Value & " $ " & DataGridView1(4, ii).Value & " $ " & DataGridView1(5, ii).Value & " $ " & DataGridView1(6, ii).Value & " $ " & DataGridView1(7, ii).Value & vbCrLf
        Next
        MessageBox.Show(info)
    End Sub
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If DataGridView1.Rows.Count > 0 Then
            ' The button text names the action the next click performs. CB2_test keeps the text in
            ' step when boxes are ticked one by one.
            If Button8.Text = "All" Then
                Button8.Text = "None"
                For i = 0 To DataGridView1.Rows.Count - 1
                    DataGridView1(0, i).Value = True
                Next
            Else
                Button8.Text = "All"
                For i = 0 To DataGridView1.Rows.Count - 1
                    DataGridView1(0, i).Value = False
                Next
            End If
            Streams_selected_count()
        End If
    End Sub
    Private Sub LB20_LB5(ByRef i As Integer)
        'REM --- Show title of currently show me ---
        Label5.Text = String.Format("{0, -16}{1}", "Target file:", IO.Path.GetFileName(DataGridView1(6, i).Value))
        Label20.Text = String.Format("{0, -15}{1}", "Source file:", DataGridView1(3, i).Value)
        Label5.Show()
        Label20.Show()
    End Sub
    ''' <summary>
    ''' Recounts the selected rows (cc1) and all rows (cc2) and rebuilds the controls from scratch.
    ''' Every optional control is hidden first and the first selected row is shown in the labels.
    ''' The start and delete buttons appear only when at least one task is selected. The swap
    ''' controls appear when two or more tasks are selected or the grid has more than one row.
    ''' Ending with Check_batch0 means every grid change also refreshes the drop rule and the scan
    ''' hints.
    ''' </summary>
    Private Sub Streams_selected_count()
        Button2.Hide()
        Button18.Hide()
        Label5.Hide()
        Label6.Hide()
        Label11.Hide()
        Label20.Hide()
        Dim cc1 = 0
        Dim cc2 = 0
        Dim cc0 = 0
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1(0, i).Value = True Then
                If cc0 = 0 Then
                    LB20_LB5(i)
                    cc0 = 1
                End If
                cc1 += 1
            End If
            cc2 += 1
        Next
        CB2_test(cc1)
        Select Case cc2
            Case 0
                'REM --- DGV empty ---
                Label7.Show()
            Case Is > 0
                If cc2 > 0 And batch_sfe = 0 Then
                    Label6.Show()
                End If
        End Select
        ' With nothing selected, the task counter turns red and the start button stays hidden.
        If cc1 = 0 Then
            Button4.Hide()
            Label4.BackColor = Color.Red
        Else
            Button18.Show()
            If cc1 > 1 Then
                Button2.Show()
                Label11.Show()
            End If
            Button4.Show()
            Label4.BackColor = bg_color_code
        End If
        Label4.Text = "Tasks:  " & cc1.ToString
        ' The run loop counts this down, so it must hold the number of selected rows when a batch
        ' starts.
        task_cntr = cc1
        If DataGridView1.Rows.Count > 1 Then
            Button2.Show()
            Label11.Show()
        End If
        Check_batch0()
    End Sub
    ''' <summary>
    ''' Sets Button8 to "None" when every row is checked and to "All" when none is; a partial
    ''' selection leaves its text unchanged. With an empty grid both tests hold, so it ends as
    ''' "All".
    ''' </summary>
    Private Sub CB2_test(ByVal checked_count As Integer)
        If checked_count = DataGridView1.Rows.Count Then
            Button8.Text = "None"
        End If
        If checked_count = 0 Then
            Button8.Text = "All"
        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'REM --- Sort & show datagridview ---
        DataGridView1.Sort(Column1, System.ComponentModel.ListSortDirection.Ascending)
        BT_open_recreate()
        Streams_selected_count()
    End Sub
    ''' <summary>
    ''' Row 0's label decides the batch type, because dropped files are added as copies of task 0.
    ''' In scan mode the drop rule is left as it is. An empty grid or a "Stream cut:" task 0 refuses
    ''' drops, and any other task 0 allows them.
    ''' </summary>
    Private Sub Check_batch0()
        If batch_sfe = 1 Then
            batch0_cmd = "Scan for errors:"
            Label7.Show()
        ElseIf DataGridView1.Rows.Count = 0 Then
            ' No task 0 to copy: drops are refused.
            D_and_D = 0
            Label7.Hide()
        Else
            batch0_cmd = DataGridView1(2, 0).Value
            ' Compares the first 11 characters, which is the length of "Stream cut:".
            If batch0_cmd.Substring(0, 11) = "Stream cut:" Then
                D_and_D = 0
                Label6.Hide()
            Else
                D_and_D = 1
            End If
            Label7.Hide()
        End If
        B_sfe()
    End Sub
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        ' msbx_info carries a message, a title and a code joined by '~'. The deletion goes ahead
        ' only when msbx_result is 1 after the box closes.
        msbx_info = "Do you really want to delete selected tasks?" & "~" & "Delete selected tasks." & "~" & "2"
        Show_msbx(msbx_cf)
        If msbx_result = 1 Then
            ' Rows are visited from the end so that removals do not shift unvisited indexes. Each
            ' deleted row also removes the last record in BT_open_obj whose output field equals
            ' the row's output path. So when two tasks write the same file, one record goes per
            ' deleted row.
            For w = DataGridView1.Rows.Count - 1 To 0 Step -1
                If DataGridView1(0, w).Value = True Then
                    Dim output_path As String = DataGridView1(6, w).Value
                    For b = BT_open_obj.Count - 1 To 0 Step -1
                        If BT_open_obj(b).Split("?")(4) = output_path Then
                            BT_open_obj.RemoveAt(b)
                            Exit For
                        End If
                    Next
                    DataGridView1.Rows.RemoveAt(w)
                End If
            Next
            'REM --- If 0 tasks remaining, back to last form ---
            If DataGridView1.Rows.Count > 0 Then
                BT_open_recreate()
                Streams_selected_count()
            Else
                ' Marks a queue emptied by deletion, so that P_closed leaves caller unchanged when
                ' it opens the next form.
                DGV_all_deleted = 1
                B_sfe()
                P_closed()
            End If
        End If
    End Sub

    Private Sub Shut_down()
        ' Starts the system shutdown command with a 10 second delay, saves the window position and
        ' stops the application.
        Dim pProcess As New Process
        pProcess.StartInfo.FileName = "shutdown"
        pProcess.StartInfo.Arguments = "-s -t 10"
        pProcess.StartInfo.UseShellExecute = False
        pProcess.StartInfo.RedirectStandardOutput = True
        pProcess.Start()
        form_pos = Me.Left & "?" & Me.Top
        App_stop()
    End Sub
    ''' <summary>
    ''' CheckBox1 and CheckBox3 exclude each other: ticking one clears and hides the other, and
    ''' unticking shows it again. Close_all shuts down for CheckBox1 and only stops the application
    ''' for CheckBox3.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            CheckBox3.Checked = False
            CheckBox3.Hide()
        Else
            CheckBox3.Show()
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            CheckBox1.Checked = False
            CheckBox1.Hide()
        Else
            CheckBox1.Show()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the ".ffindex" files next to the output whose names start with the output name up to
    ''' its first underscore. For example, output "C:\out\movie_cut.mkv" removes
    ''' "C:\out\movie*.ffindex". Errors while listing or deleting are ignored.
    ''' </summary>
    Private Sub Avs_related_delete()
        Dim d As New IO.DirectoryInfo(IO.Path.GetDirectoryName(output1))
        Dim f = IO.Path.GetFileNameWithoutExtension(output1)
        Dim sep = f.IndexOf("_")
        f = f.Substring(0, sep)
        Try
            Dim iFiles() As IO.FileInfo = d.GetFiles(f + "*.ffindex", IO.SearchOption.TopDirectoryOnly)
            For Each iFile As IO.FileInfo In iFiles
                iFile.Delete()
            Next
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Close_all()
        ' Saves the hardware acceleration choice and the window position before shutting down or
        ' stopping.
        Save_my_set()
        form_pos = Me.Left & "?" & Me.Top
        If CheckBox1.Checked = True Then
            Shut_down()
        Else
            App_stop()
        End If
    End Sub
    Private Sub ThisForm_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter, DataGridView1.DragEnter
        'REM --- Drag & drop allowed only with ... ---
        Select Case D_and_D
            Case 0
                If e.Data.GetDataPresent(System.Windows.Forms.DataFormats.FileDrop) Then
                    e.Effect = System.Windows.Forms.DragDropEffects.None
                End If
            Case 1
                If e.Data.GetDataPresent(System.Windows.Forms.DataFormats.FileDrop) Then
                    e.Effect = System.Windows.Forms.DragDropEffects.All
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Grid row currently being written by Add_present_batchs.
    ''' </summary>
    Dim dgv_counter As Integer = 0
    ''' <summary>
    ''' Path of the dropped file currently being turned into a task. Add_new_source, Add_to_scan and
    ''' Analyze_new_input all read it.
    ''' </summary>
    Dim inp_file As String = ""
    Dim New_added As String = ""
    Dim LB2_txt As String
    ''' <summary>
    ''' 1 accepts dropped files and 0 refuses them. Check_batch0 sets it from row 0.
    ''' </summary>
    Dim D_and_D As Integer = 1
    ''' <summary>
    ''' 1 when the user deleted every task. P_closed reads it.
    ''' </summary>
    Dim DGV_all_deleted As Integer = 0
    Private Sub ThisForm_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop, DataGridView1.DragDrop
        ' Outside scan mode the batch type is re-read from row 0, so it matches the template that
        ' Add_new_source copies.
        If batch_sfe = 0 Then
            If DataGridView1.Rows.Count > 0 Then
                batch0_cmd = DataGridView1(2, 0).Value
            End If
        End If
        If e.Data.GetDataPresent(System.Windows.Forms.DataFormats.FileDrop) Then
            Dim FileList() As String
            FileList = e.Data.GetData(System.Windows.Forms.DataFormats.FileDrop)
            For r = 0 To FileList.Count - 1
                inp_file = FileList(r)
                ' Files without an extension are skipped. Each other file becomes a scan task or,
                ' after analysis, a copy of task 0.
                If Not String.IsNullOrEmpty(IO.Path.GetExtension(inp_file)) Then
                    If batch0_cmd = "Scan for errors:" Then
                        Add_to_scan()
                    Else
                        Analyze_new_input(new_durationms)
                        ' A nonzero no_analysis skips this file.
                        If no_analysis = 0 Then
                            Add_new_source()
                        End If
                    End If
                End If
            Next
            ' Clearing batch_sfe means that from now on row 0's label, read by Check_batch0,
            ' carries the batch type.
            batch_sfe = 0
        End If
        Streams_selected_count()
    End Sub
    ''' <summary>
    ''' Duration found by Analyze_new_input for the dropped file; it is stored as field 2 of the new
    ''' record.
    ''' </summary>
    Dim new_durationms As String
    ''' <summary>
    ''' Builds a new task from record 0 as a template. The suffix is the part of the template's
    ''' output name after its input name: input "clip.mkv" and output "clip_cut.mp4" give "_cut".
    ''' Remux and "#FF#" tasks keep the dropped file's extension. Others take the template output's
    ''' extension and get execution type 1. The output goes to target_folder, or beside the input
    ''' when change_destination is nonzero.
    ''' </summary>
    Private Sub Add_new_source()
        New_added = BT_open_obj(0)
        Dim ext As String
        Dim typ_exec As Integer = 0
        Dim nm = System.IO.Path.GetFileNameWithoutExtension(BT_open_obj(0).Split("?")(1))
        Dim stream_descr = System.IO.Path.GetFileNameWithoutExtension(BT_open_obj(0).Split("?")(4))
        Dim typ = stream_descr.Substring(nm.Length)
        If BT_open_obj(0).Contains("Simple remux") Or BT_open_obj(0).Contains("#FF#") Then
            ext = IO.Path.GetExtension(inp_file)
        Else
            ext = IO.Path.GetExtension(BT_open_obj(0).Split("?")(4))
            typ_exec = 1
        End If
        Dim new_c As String = New_added.Split("?")(3)
        Dim new_c_old As String = New_added.Split("?")(1)
        ' A plain text replace, so every occurrence of the template's input path in the arguments
        ' is changed to the dropped path.
        new_c = new_c.Replace(new_c_old, inp_file)
        If change_destination = 0 Then
            output1 = System.IO.Path.Combine(target_folder, IO.Path.GetFileNameWithoutExtension(inp_file) & typ & ext)
        Else
            output1 = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(inp_file), IO.Path.GetFileNameWithoutExtension(inp_file) & typ & ext)
        End If
        Out_file_check(output1)
        ' The trailing "?" gives the record an empty seventh field, so Split yields the seven
        ' fields the grid needs.
        Dim bt0 = New_added.Split("?")(0) & "?" & inp_file & "?" & new_durationms & "?" & new_c _
            & "?" & output1 & "?" & typ_exec.ToString & "?"
        BT_open_obj.Add(bt0)
        DGV_add(bt0)
    End Sub
    ''' <summary>
    ''' Builds arguments that decode the file into FFmpeg's null output, with optional hardware
    ''' acceleration. For example, "cuda" and "D:\v\a.mkv" give -hwaccel cuda -i "D:\v\a.mkv" -f
    ''' null - and an output named "a_errors.txt". The record has an empty duration field and
    ''' execution type 0.
    ''' </summary>
    Private Sub Add_to_scan()
        Dim nm = IO.Path.GetFileNameWithoutExtension(inp_file)
        Dim scan_args = ""
        Select Case DomainUpDown1.SelectedItem
            Case "none"
            ' Vulkan is set up as a device with -init_hw_device rather than through -hwaccel.
            Case "vulkan"
                scan_args = scan_args & "-init_hw_device ""vulkan=vk:0"" "
            Case Else
                scan_args = scan_args & "-hwaccel " & DomainUpDown1.SelectedItem & " "
        End Select
        scan_args = scan_args & "-i " & ChrW(34) & inp_file & ChrW(34) & " " & "-f null - "
        If change_destination = 0 Then
            output1 = System.IO.Path.Combine(target_folder, nm & "_errors.txt")
        Else
            output1 = System.IO.Path.Combine(IO.Path.GetDirectoryName(inp_file), nm & "_errors.txt")
        End If
        Out_file_check(output1)
        Dim bt0 = "Scan for errors:?" & inp_file & "??" & scan_args & "?" & output1 & "?0?"
        BT_open_obj.Add(bt0)
        DGV_add(bt0)
    End Sub
    ''' <summary>
    ''' Adds one row for a new record, using the same column mapping as Add_present_batchs. Once the
    ''' grid holds more than 9999 rows, a message is shown and no row is added. Adding a row
    ''' reselects every row, so a drop resets any partial selection.
    ''' </summary>
    Private Sub DGV_add(ByRef bt0 As String)
        dgv_counter = DataGridView1.Rows.Count
        If dgv_counter > 9999 Then
            msbx_info = "The grid can hold 9999 entries." & vbLf & "This value was exceeded." & "~Max entries reached." & "~1"
            Show_msbx(msbx_cf)
            Exit Sub
        End If
        DataGridView1.Rows.Add(1)
        If bt0.Contains("Scan for errors:") Then
            DataGridView1.Rows(dgv_counter).DefaultCellStyle.BackColor = Color.Aquamarine
        Else
            DataGridView1.Rows(dgv_counter).DefaultCellStyle.BackColor = Color.Orange
        End If
        DataGridView1(1, dgv_counter).Value = dgv_counter
        DataGridView1(1, dgv_counter).ToolTipText = "First swap index numbers (Idx), " & vbCrLf & "then click Swap tasks button."
        DataGridView1(2, dgv_counter).Value = bt0.Split("?")(0)
        DataGridView1(3, dgv_counter).Value = IO.Path.GetFileName(bt0.Split("?")(1))
        DataGridView1(8, dgv_counter).Value = IO.Path.GetDirectoryName(bt0.Split("?")(1))
        DataGridView1(4, dgv_counter).Value = bt0.Split("?")(2)
        DataGridView1(5, dgv_counter).Value = bt0.Split("?")(3)
        DataGridView1(6, dgv_counter).Value = bt0.Split("?")(4)
        DataGridView1(7, dgv_counter).Value = bt0.Split("?")(6)
        DataGridView1(10, dgv_counter).Value = bt0.Split("?")(5)
        For r = 0 To DataGridView1.Rows.Count - 1
            DataGridView1(0, r).Value = True
        Next
        Label4.Show()
        Streams_selected_count()
    End Sub

    ''' <summary>
    ''' Temporarily replaces source_elements_obj with the analysis of inp_file and restores the
    ''' earlier contents afterwards. The duration comes from the first Video, Audio or Subtitle
    ''' stream that has one. If none has one, the parameter keeps its previous value.
    ''' </summary>
    Private Function Analyze_new_input(ByRef new_durationms As String)
        Dim available_obj As New List(Of Stream)
        available_obj.AddRange(source_elements_obj)
        Analyze_ns_input = inp_file
        source_elements_obj = Analyze_new_source(msbx_cf)
        For Each element As Stream In source_elements_obj
            Select Case element.GetType
                Case GetType(Video)
                    If String.IsNullOrEmpty(element.Duration) Then Continue For
                    new_durationms = element.Duration
                    Exit For
                Case GetType(Audio)
                    If String.IsNullOrEmpty(element.Duration) Then Continue For
                    new_durationms = element.Duration
                    Exit For
                Case GetType(Subtitle)
                    If Not String.IsNullOrEmpty(element.Duration) Then
                        new_durationms = element.Duration
                        Exit For
                    End If
            End Select
        Next
        source_elements_obj.Clear()
        source_elements_obj.AddRange(available_obj)
        Return new_durationms
    End Function
    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' Attaches the digit filter while a column 1 cell is edited and detaches it for other
        ' columns, because the grid can reuse the same editing text box.
        If DataGridView1.CurrentCell.ColumnIndex = 1 Then
            Dim tb As TextBox = CType(e.Control, TextBox)
            AddHandler tb.KeyPress, AddressOf TextBox_keyPress
        Else
            Dim tb As TextBox = CType(e.Control, TextBox)
            RemoveHandler tb.KeyPress, AddressOf TextBox_keyPress
        End If
    End Sub
    ''' <summary>
    ''' Lets through backspace (8) and the digits '0'–'9' (48–57) and swallows every other typed
    ''' key. Typing into Idx cells therefore yields digits only.
    ''' </summary>
    Private Sub TextBox_keyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If DataGridView1.CurrentCell.ColumnIndex = 1 Then
            Dim key As Integer = Asc(e.KeyChar)
            If key = 8 Then
                e.Handled = False
                Exit Sub
            End If
            If key < 48 OrElse key > 57 Then
                e.KeyChar = CChar(vbNullString)
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub DataGridView1_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellMouseEnter
        Select Case True
            ' The empty cases do nothing. The command preview appears only when hovering over the
            ' label cell of row 0 while the batch is neither a cut nor a scan.
            Case batch0_cmd.Contains("Stream cut:"), (batch0_cmd = "Scan for errors:"), (Not e.ColumnIndex = 2), (Not e.RowIndex = 0)
            Case Else
                Dim ff_args = DataGridView1.Item(5, e.RowIndex).Value.ToString
                ' Shows the arguments from "-i " onwards: "-y -i "a.mkv" -c copy" becomes "FFmpeg
                ' -i "a.mkv" -c copy". Without "-i ", the whole string is shown.
                Dim pp = ff_args.IndexOf("-i ")
                If pp > -1 Then
                    ff_args = ff_args.Substring(pp)
                End If
                Label2.Text = "FFmpeg " & ff_args
                Label6.BackColor = DataGridView1.Rows(e.RowIndex).DefaultCellStyle.BackColor
                Label6.ForeColor = Color.Black
        End Select
    End Sub
    Private Sub DataGridView1_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellMouseLeave
        ' Restores Label2 unless it holds the scan hint, and resets Label6's colours.
        If e.ColumnIndex = 2 Then
            If batch0_cmd <> "Scan for errors:" Then
                Label2.Text = LB2_txt
            End If
            Label6.BackColor = bg_color_code
            Label6.ForeColor = Color.White
        End If
    End Sub
    Private Sub File_test(ByRef output1 As String, idx As String)
        ' A missing output file after a task counts as an abort, so the run loop stops after
        ' reporting the task's Idx.
        If File.Exists(output1) = False Then
            msbx_info = "This task is defective. No file was written." & "~Task " & idx & " not excuted!" & "~" & "1"
            Show_msbx(msbx_cf)
            aborted = 1
        End If
    End Sub
    ''' <summary>
    ''' Runs the batch. Unselected rows are hidden first, so only visible rows execute, in grid
    ''' order. Each task awaits Myproc_Doit with its duration, command and tag, then has its output
    ''' file checked, and any abort leaves the loop. Finished rows are hidden, marked in column 9
    ''' and counted down, and their outputs are recorded in Streams_wf_obj. Afterwards
    ''' OT_remove_rows drops the finished rows and P_closed decides what comes next.
    ''' </summary>
    Private Async Sub Button4_ClickAsync(sender As Object, e As EventArgs) Handles Button4.Click
        PowerSaveOff()
        Button2.Hide()
        Button4.Hide()
        Button6.Hide()
        Button8.Hide()
        Label6.Hide()
        Label11.Hide()
        Button18.Hide()
        GroupBox2.Hide()
        Label2.Text = LB2_txt
        Button4.DialogResult = DialogResult.OK
        DataGridView1.Enabled = False
        'REM --- Merge items? ---
        Dim merge As Integer = 0
        For d = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1(0, d).Value = False Then
                DataGridView1.Rows(d).Visible = False
            Else
                If DataGridView1(2, d).Value.contains("Stream cut:") Then
                    merge = 1
                End If
            End If
        Next
        ' The question is asked once per batch, and only when a selected cut task exists.
        If merge = 1 Then
            msbx_info = "Should the cut/s be added to the join list?" & "~Add cut/s do Join list~2"
            Show_msbx(msbx_cf)
            If msbx_result <> 1 Then
                merge = 0
            End If
        End If
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Visible = True Then
                'REM --- Execute rows ---
                Dim durationms As String = DataGridView1(4, i).Value
                output1 = DataGridView1(6, i).Value
                LB20_LB5(i)
                Dim command As String
                ' Normal tasks get the output path appended as the last, quoted argument. Scan
                ' tasks keep their own arguments, which end in the null output, and carry the
                ' report path in the tag instead.
                command = DataGridView1(5, i).Value & " " & ChrW(34) & DataGridView1(6, i).Value & ChrW(34)
                'REM --- Start Proc ---
                Dim tag As String
                Select Case True
                    Case DataGridView1(2, i).Value.contains("Scan for errors:")
                        tag = "F38S?" & DataGridView1(6, i).Value
                        command = DataGridView1(5, i).Value
                    Case DataGridView1(2, i).Value.contains("Audio ---> ")
                        tag = "F4N1?"
                    Case Else
                        tag = "?"
                End Select
                ' With show_cmd set to 1, each command waits for confirmation before it starts.
                If show_cmd = 1 Then
                    If MessageBox.Show("FFmpeg.exe " & command, "FFmpeg Command Line", MessageBoxButtons.OKCancel) = DialogResult.Cancel Then
                        ' The batch stops here: the tasks not run are listed again, as after an abort.
                        PowerSaveOn()
                        OT_remove_rows()
                        DataGridView1.Enabled = True
                        Button6.Show()
                        Button8.Show()
                        Exit Sub
                    End If
                End If
                Button4.Hide()
                Button7.Show()
                Label1.Text = ""
                Label1.Show()
                Label3.Show()
                Await Myproc_Doit(ProgressBar1, Label1, Label3, durationms, command, tag, msbx_cf)
                If Not DataGridView1(2, i).Value.contains("Scan for errors:") Then
                    File_test(output1, DataGridView1(1, i).Value)
                End If
                ' The aborted row stays visible and unmarked, so OT_remove_rows keeps it and it
                ' can be run again.
                If Not aborted = 0 Then Exit For
                task_cntr -= 1
                Label4.Text = "Tasks:  " & task_cntr.ToString
                DataGridView1.Rows(i).Visible = False
                DataGridView1(9, i).Value = True
                ' Records have the form "path?label?0?kind?flag". Cuts become "C" join candidates
                ' only if the user agreed. Remux, "#FF#" and scan outputs become "B": "---> ttml"
                ' outputs get flag 0, "TL from" outputs are not recorded, and the rest get flag 1.
                Select Case True
                    Case DataGridView1(2, i).Value.contains("Stream cut:")
                        If merge = 1 Then
                            Streams_wf_obj.Add(output1 & "?" & "Stream cut: " & DataGridView1(7, i).Value & "?0?C?0")
                        End If
                    Case DataGridView1(2, i).Value.contains("Simple remux"), DataGridView1(2, i).Value = "Scan for errors:",
                         DataGridView1(2, i).Value.contains("#FF#")
                        If DataGridView1(2, i).Value.Contains("---> ttml") Then
                            Streams_wf_obj.Add(output1 & "??0?B?0")
                        ElseIf Not DataGridView1(2, i).Value.contains("TL from") Then
                            Streams_wf_obj.Add(output1 & "??0?B?1")
                        End If
                End Select
                ' A source path containing ".avs" triggers removal of the index files next to this
                ' task's output.
                If IO.Path.Combine(DataGridView1(8, i).Value, DataGridView1(3, i).Value).Contains(".avs") Then
                    Avs_related_delete()
                End If
            End If
        Next
        'REM --- Remove executed rows ---
        OT_remove_rows()
        DataGridView1.Enabled = True
        Button6.Show()
        Button8.Show()
        P_closed()
    End Sub

End Class
End Namespace
