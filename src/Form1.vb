Namespace clever_FFmpeg_GUI
''' <summary>
''' The main screen: shows the facts of the source and opens the screens, which come back here.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Runs each time another screen calls Form1.Show, so the labels are refilled from the shared
    ''' source state on every return; the hide event exits here.
    ''' </summary>
    Private Sub Form1_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Text = "clever FFmpeg-GUI v" & ProductVersion & "   © by CaldaLia"
        BackColor = bg_color_code
        msbx_cf = Me
        active_form = Name
        ' Cleared so that an abort of the last job does not carry into the next one.
        aborted = 0
        Label20.Text = String.Format("{0, -15}{1}", "Source file:", IO.Path.GetFileName(InputVideo))
        Label40.Text = time_lab
        ' With no frame rate known, the label stays blank instead of showing a bare " fps".
        Label41.Text = If(source_fps = "", "", source_fps & " fps")
        Label42.Text = source_res
        ' A scan_type other than 0 or 1 leaves Label43 with its earlier text.
        Select Case scan_type
            Case 0
                Label43.Text = "Progressive"
            Case 1
                Label43.Text = "Interlaced, " & scan_order
        End Select
        Label22.Text = If(video_offset = "", "", "Video Offset")
        Label44.Text = video_offset
        Dispose_open_forms(active_form)
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Location = New Point(My.Settings.spos_x, My.Settings.spos_y)
    End Sub

    ''' <summary>
    ''' The position is stored before App_stop, so the next start opens at the same place.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Pos_sichern()
        App_stop()
    End Sub

    ''' <summary>
    ''' Keeps the position for the next screen, which opens where this one stands.
    ''' </summary>
    Private Sub Pos_sichern()
        ' Form4_Load splits form_pos on "?": Left 100 and Top 50 give "100?50".
        form_pos = Left & "?" & Top
        My.Settings.spos_x = Left
        My.Settings.spos_y = Top
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The position is saved before the new screen is shown. Form1 is hidden, not disposed, so the
    ''' screens can call Form1.Show to return.
    ''' </summary>
    Private Sub Open_screen(f As Form)
        Pos_sichern()
        f.Show()
        Hide()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Open_screen(Form2)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Open_screen(Form4)
    End Sub

    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        ' batch_sfe is set before Form38 is shown: 0 here, 1 for Button39.
        batch_sfe = 0
        Open_screen(Form38)
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        batch_sfe = 1
        Open_screen(Form38)
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Open_screen(Form8)
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Open_screen(Form9)
    End Sub

    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        Open_screen(Form40)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Open_screen(Form6)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Open_screen(Form7)
    End Sub

    Private Sub Button_Settings_Click(sender As Object, e As EventArgs) Handles Button_Settings.Click
        ' CL_Settings is a dialog: it returns here when closed.
        CL_Settings.ShowDialog(Me)
        ' CL_Settings disposes itself, and Mono then leaves this owner disabled.
        Me.Enabled = True
    End Sub
End Class
End Namespace
