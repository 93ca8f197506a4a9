Namespace clever_FFmpeg_GUI
Public Class DAN_set

    Private selection As String

    Dim dan_f As String 'f For the frame length In milliseconds. In range from 10 to 8000 milliseconds. Default is 500 milliseconds. 
    Dim dan_c As Integer '[onoff] enable DC bias correction Default is disabled.
    Dim dan_n As Integer '[onoff] enable channels coupling Default is enabled. By default, is enabled (on). When it is turned off, channel boundaries will not cause discontinuities to the gain curve. This is useful for when you want to process each channel independently.
    Dim dan_g As String 'g for the Gaussian filter window size. (3 - 301). Must be an odd integer. Default is 31. 
    Dim dan_p As String 'p for Set the target peak value. Default is 0.95.
    Dim dan_b As Integer ' [onoff] Enable alternative boundary mode. Set this to enabled(on) for a smoother gain curve if it is a problem with rapid attenuation or amplification.
    Dim dan_m As String 'm for Set the maximum gain factor. Default is 10.0.
    Dim dan_r As String ' r for Set the target RMS. Default is 0.0 - disabled.
    Dim dan_s As String 'Set the compress factor. In range [0.0, 30.0]. Default is 0.0.
    Dim dan_h As String 'Specify which channels to filter. By "+" separated channel names. For example, you can use "h=FL+FR". Default value is "all".
    Private Sub DAN_set_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        ' This hides the title-bar close button, leaving OK as the button that hands the values
        ' back.
        Me.ControlBox = False
        Start_controls()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Store the selection in Form4 before the A_flt button is clicked, so the string is
        ' already in place when that click runs.
        End_controls()
        A_flt.Button3.PerformClick()
        ' Dispose last, after every field has been read into the selection.
        Me.Dispose()
    End Sub
    Private Sub Start_controls()
        TextBox1.Text = "150"
        TextBox2.Text = "21"
        TextBox3.Text = ""
        NumericUpDown2.Value = 0.95D ' p
        dan_p = "0.95"
        TextBox4.Text = "5" ' m
        NumericUpDown1.Value = 0 ' r 
        NumericUpDown3.Value = 0 ' s
        ' A NumericUpDown raises no ValueChanged when it is set to the value it already holds, so
        ' dan_p, dan_r and dan_s are filled in directly here.
        dan_r = "0"
        dan_s = "0"
        DomainUpDown1.SelectedItem = "on" ' c
        DomainUpDown2.SelectedItem = "on" ' n
        DomainUpDown3.SelectedItem = "off" ' b
    End Sub
    Private Sub End_controls()
        ' Downstream code reads these fields by position, so keep the order f;g;p;m;r;n;c;b;h;s,
        ' which differs from the field order above. With the start values, the text begins
        ' "150;21;0.95;5;0;1;1;0;".
        selection = dan_f.Trim & ";" & dan_g & ";" & dan_p & ";" & dan_m & ";" & dan_r & ";" & dan_n.ToString & ";" & dan_c.ToString & ";" & dan_b.ToString & ";" & dan_h & ";" & dan_s
        Form4.dyn_aud_norm = selection
    End Sub
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://underpop.online.fr/f/ffmpeg/help/dynaudnorm.htm.gz")
    End Sub
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        dan_f = TextBox1.Text
    End Sub
    Private Sub TextBox1_leave(sender As Object, e As EventArgs) Handles TextBox1.Leave
        ' Val returns 0 for blank or non-numeric text, so such input fails the check and the box
        ' is reset to 150.
        If Val(dan_f) < 10 Or Val(dan_f) > 8000 Then
            msbx_info = "The value is out of range (10-8000).~Out of range!~1"
            Show_msbx(msbx_cf)
            TextBox1.Text = "150"
        End If
    End Sub
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        dan_g = TextBox2.Text
    End Sub
    Private Sub TextBox2_leave(sender As Object, e As EventArgs) Handles TextBox2.Leave
        ' Int truncates, and Val stops at the first character it cannot read, so both "31.9" and
        ' "31,5" become "31".
        dan_g = Int(Val(dan_g)).ToString.Replace(",", ".")
        TextBox2.Text = dan_g
        If Val(dan_g) < 3 Or Val(dan_g) > 301 Then
            msbx_info = "The value is out of range (3-301).~Out of range!~1"
            Show_msbx(msbx_cf)
            TextBox2.Text = "21"
            Exit Sub
        End If
        ' An even number divides by two exactly. For example, 20/2 = 10 = Int(10), while 21/2 =
        ' 10.5.
        If Val(dan_g) / 2 = Int(Val(dan_g) / 2) Then
            msbx_info = "The value must be an odd integer.~Wrong value!~1"
            Show_msbx(msbx_cf)
            TextBox2.Text = "21"
            Exit Sub
        End If
    End Sub
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        ' Decimal.ToString follows the current culture, so a comma decimal mark is swapped for a
        ' dot. For example, "0,95" becomes "0.95".
        dan_r = NumericUpDown1.Value.ToString.Replace(",", ".")
    End Sub
    Private Sub NumericUpDown2_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown2.ValueChanged
        dan_p = NumericUpDown2.Value.ToString.Replace(",", ".")
    End Sub
    Private Sub NumericUpDown3_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown3.ValueChanged
        dan_s = NumericUpDown3.Value.ToString.Replace(",", ".")
    End Sub
    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        dan_m = TextBox4.Text
    End Sub
    Private Sub TextBox4_leave(sender As Object, e As EventArgs) Handles TextBox4.Leave
        dan_m = dan_m.Replace(",", ".")
        ' Math.Round on a Double rounds halves to even, so 2.5 becomes 2 and 3.5 becomes 4.
        dan_m = Math.Round(Val(dan_m), 0).ToString
        If Val(dan_m) < 1 Or Val(dan_m) > 100 Then
            msbx_info = "The value is out of range (1 - 100).~Out of range!~1"
            Show_msbx(msbx_cf)
            TextBox4.Text = "5"
        End If
    End Sub
    Private Sub DomainUpDown1_SelectedItemChanged(sender As Object, e As EventArgs) Handles DomainUpDown1.SelectedItemChanged
        If DomainUpDown1.SelectedItem = "on" Then
            dan_c = 1
        Else
            dan_c = 0
        End If
    End Sub
    Private Sub DomainUpDown2_SelectedItemChanged(sender As Object, e As EventArgs) Handles DomainUpDown2.SelectedItemChanged
        If DomainUpDown2.SelectedItem = "on" Then
            dan_n = 1
        Else
            dan_n = 0
        End If
    End Sub
    Private Sub DomainUpDown3_SelectedItemChanged(sender As Object, e As EventArgs) Handles DomainUpDown3.SelectedItemChanged
        If DomainUpDown3.SelectedItem = "on" Then
            dan_b = 1
        Else
            dan_b = 0
        End If
    End Sub
    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        dan_h = TextBox3.Text
    End Sub
    Private Sub TextBox3_leave(sender As Object, e As EventArgs) Handles TextBox3.Leave
        ' An empty box skips all checks and leaves dan_h empty.
        If TextBox3.Text = "" Then Exit Sub
        Dim chnl_list_char As String = "FL+FR+FC+LFE+BL+BR+FLC+FRC+BC+SL+SR+TC+TFL+TFC+TFR+TBL+TBC+TBR+LFE2+TSL+TSR+BFC+BFL+BFR"
        Dim check_true As Boolean = True
        If check_true = TextBox3.Text.Contains(".") OrElse check_true = TextBox3.Text.Contains(";") OrElse check_true = TextBox3.Text.Contains(",") Then
            msbx_info = "Wrong separator entered. Use +.~Error~1"
            Show_msbx(msbx_cf)
            TextBox3.Text = ""
            Exit Sub
        End If
        ' Each name must be one of the list, not only a part of it.
        For i = 0 To TextBox3.Text.Split("+").Length - 1
            If chnl_list_char.Split("+"c).Contains(TextBox3.Text.Split("+")(i)) = False Then
                msbx_info = "Wrong channel entered. Please repeat.~Error~1"
                Show_msbx(msbx_cf)
                TextBox3.Text = ""
                Exit Sub
            ElseIf (i + 1) > Form4.proc_audio_channels Then
                msbx_info = "To much channels entered. Please repeat.~Error~1"
                Show_msbx(msbx_cf)
                TextBox3.Text = ""
                Exit Sub
            End If
        Next
    End Sub
End Class
End Namespace
