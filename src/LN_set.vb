' A dialog that collects the loudnorm settings: the pass mode from two radio buttons, and I, LRA
' and TP from three text boxes. Button1 runs Values_check, which range-checks each box and sets
' go_further. Only when all three values pass does End_controls join mode and values with "?" into
' Form4.Loud_norm, click A_flt.Button3 and dispose the dialog. The radio handlers update ln_0 and
' A_flt.Label2 as soon as the selection changes.
Namespace clever_FFmpeg_GUI
Public Class LN_set

    Private ln_0 As String 'the first parameter of loudnorm encoding mode (1-pass / 2-pass)
    Private ln_1 As String 'the second parameter of loudnorm encoding mode - I
    Private ln_2 As String 'the third parameter of loudnorm encoding mode - LRA
    Private ln_3 As String 'the fourth parameter of loudnorm encoding mode - Tp
    ''' <summary>
    ''' Set to 1 by Values_check only when every value was in range on the last check, otherwise 0.
    ''' </summary>
    Private go_further As Integer = 0
    Private ln As String = Form4.Loud_norm

    Private Sub LN_set_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        Start_controls()

    End Sub

    Private Sub Start_controls()
        'set default
        TextBox1.Text = "-24.0"
        TextBox2.Text = "7.0"
        TextBox3.Text = "-2.0"
        ' Selects single pass by default; the CheckedChanged handler stores "1" in ln_0 when this
        ' changes the check state.
        RadioButton1.Checked = True
    End Sub
    Private Sub End_controls()
        ' With the defaults this yields "1?-24.0?7.0?-2.0".
        ln = ln_0 + "?" + ln_1.Trim + "?" + ln_2.Trim + "?" + ln_3.Trim
        Form4.Loud_norm = ln

        ' Loud_norm is stored before A_flt.Button3 is clicked, so that click runs with the new
        ' string already in place.
        A_flt.Button3.PerformClick()
        Me.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Values_check()
        If go_further = 1 Then End_controls()

    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            ln_0 = "1"
            A_flt.Label2.Text = "1"
            A_flt.ToolTip1.SetToolTip(A_flt.Label2, "single pass encoding")
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            ln_0 = "2"
            A_flt.Label2.Text = "2"
            A_flt.ToolTip1.SetToolTip(A_flt.Label2, "2 pass encoding")
        End If

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://underpop.online.fr/f/ffmpeg/help/loudnorm.htm.gz")

    End Sub

    ''' <summary>
    ''' All three values are checked even after a failure, so several messages can appear; a failing
    ''' box is reset to its default and that default still goes into its ln field.
    ''' </summary>
    Private Sub Values_check()
        'the first output parameters - single/two pass encoding
        'go further
        go_further = 1
        'the second output parameters - I
        Dim value As Double = Val(TextBox1.Text.Replace(",", "."))

        ' Val reads the leading number after commas become dots, so "-23,5" gives -23.5; text with
        ' no number gives 0, which fails this range.
        If value < -70 Or value > -5 Then
            msbx_info = "The value I is out of range (-70.0 to -5.0).~I out of range!~1"
            Show_msbx(msbx_cf)
            TextBox1.Text = "-24.0"
            go_further = 0
        Else
            TextBox1.Text = Format$(value, "0.0")
        End If
        ' Format$ may write a comma as the decimal mark, so it is turned back into a dot.
        ln_1 = TextBox1.Text.Replace(",", ".")

        'the third output parameters - LRA
        value = Val(TextBox2.Text.Replace(",", "."))

        If value < 1 Or value > 20 Then
            msbx_info = "The value LRA is out of range (1.0 to 20.0).~LRA out of range!~1"
            Show_msbx(msbx_cf)
            TextBox2.Text = "7.0"
            go_further = 0
        Else
            TextBox2.Text = Format$(value, "0.0")
        End If
        ln_2 = TextBox2.Text.Replace(",", ".")

        'the fourth output parameters - TP
        value = Val(TextBox3.Text.Replace(",", "."))

        ' Text with no number gives 0 here, which passes and becomes "0.0".
        If value < -9 Or value > 0 Then
            msbx_info = "The value TP is out of range (-9.0 to 0.0).~TP out of range!~1"
            Show_msbx(msbx_cf)
            TextBox3.Text = "-2.0"
            go_further = 0
        Else
            TextBox3.Text = Format$(value, "0.0")
        End If
        ln_3 = TextBox3.Text.Replace(",", ".")
    End Sub
End Class
End Namespace
