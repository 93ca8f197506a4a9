' Collects six settings for a dynamic audio normalization filter from three text boxes and three
' on/off spinners, mirroring each control into a field as it changes. Leave handlers check the
' numeric text and, on bad input, show a message box and reset the box. The close button joins the
' fields into one semicolon-separated string in Form4.dyn_aud_norm, then clicks Form30's Button3
' and disposes this form. The fields are filled only by the change handlers, so controls must be
' set at load before End_controls reads them.
Namespace clever_FFmpeg_GUI
Public Class Form28
    Private selection, dan_f As String
    Dim dan_c, dan_n, dan_b As Integer
    Dim dan_g, dan_p As String


    Private Sub Form28_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BackColor = bg_color_code
        ControlBox = False
        msbx_cf = Me
        ' Setting each control here raises its change handler, which fills the matching field.
        Start_controls()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        End_controls()
        ' Form4.dyn_aud_norm is already written when Form30's Button3 runs.
        Form30.Button3.PerformClick()
        Me.Dispose()

    End Sub

    Private Sub Start_controls()
        TextBox1.Text = "150" 'dan_f
        TextBox2.Text = "31" 'dan_g
        TextBox3.Text = "0.95" 'dan_p
        DomainUpDown1.SelectedItem = "on" 'dan_c
        DomainUpDown2.SelectedItem = "on" 'dan_n

        DomainUpDown3.SelectedItem = "off" 'dan_b
    End Sub

    Private Sub End_controls()
        ' With the start values this gives "150;1;1;31;0.95;0".
        selection = dan_f.Trim & ";" & dan_c.ToString & ";" & dan_n.ToString & ";" & dan_g & ";" & dan_p & ";" & dan_b.ToString
        Form4.dyn_aud_norm = selection
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://underpop.online.fr/f/ffmpeg/help/dynaudnorm.htm.gz")
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        dan_f = TextBox1.Text
    End Sub

    Private Sub TextBox1_leave(sender As Object, e As EventArgs) Handles TextBox1.Leave
        ' Val turns non-numeric text into 0, so such input fails this check.
        If Val(dan_f) < 10 Or Val(dan_f) > 8000 Then
            msbx_info = "The value is out of range (10-8000).~Out of range!~1" 'tr
            Show_msbx(msbx_cf)
            TextBox1.Text = "500"
        End If
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        dan_g = TextBox2.Text
    End Sub

    Private Sub TextBox2_leave(sender As Object, e As EventArgs) Handles TextBox2.Leave
        ' Int drops the fraction, so "30.7" becomes "30", which then fails the odd test below.
        dan_g = Int(Val(dan_g)).ToString.Replace(",", ".")
        TextBox2.Text = dan_g
        If Val(dan_g) < 3 Or Val(dan_g) > 301 Then
            msbx_info = "The value is out of range (3-301).~Out of range!~1" 'tr
            Show_msbx(msbx_cf)
            TextBox2.Text = "31"
            Exit Sub
        End If
        ' An even value halves exactly, so 30/2 = 15 = Int(15) is rejected, while 31/2 = 15.5
        ' differs from 15 and passes.
        If (Val(dan_g) / 2) = Int(Val(dan_g) / 2) Then
            msbx_info = "The value must be an odd integer.~Wrong value!~1" 'tr
            Show_msbx(msbx_cf)
            TextBox2.Text = "31"
        End If
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        dan_p = TextBox3.Text
    End Sub

    Private Sub TextBox3_leave(sender As Object, e As EventArgs) Handles TextBox3.Leave
        ' Val reads only a period as the decimal point, so commas are changed first.
        dan_p = dan_p.Replace(",", ".")
        ' "0.876" rounds to 0.88, and a comma from a culture-dependent ToString is turned back
        ' into a period.
        dan_p = Math.Round(Val(dan_p), 2).ToString.Replace(",", ".")
        If Val(dan_p) < 0.8 Or Val(dan_p) > 0.95 Then
            msbx_info = "The value is out of range (0.80 - 0.95).~Out of range!~1" 'tr
            Show_msbx(msbx_cf)
            TextBox3.Text = "0.95"
        End If

    End Sub

    Private Sub DomainUpDown1_SelectedItemChanged(sender As Object, e As EventArgs) Handles DomainUpDown1.SelectedItemChanged
        ' Any item other than "on" stores 0.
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
End Class
End Namespace
