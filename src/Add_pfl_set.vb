' A modal-style dialog lets the user pick a level from a fixed list, from "auto" up to 6.2. It
' offers a checkbox only when Form6's codec selection contains "hevc". On the button click it
' writes the choice back to Form6.level_tier and disposes itself. The control box is hidden, so
' the button is the only way out.
Namespace clever_FFmpeg_GUI
Public Class Add_pfl_set
    Private Sub Add_pfl_set_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = bg_color_code
        ControlBox = False
        Start_controls()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        End_controls()
    End Sub

    Private Sub Start_controls()
        DUD1_populate()
        CheckBox1.Checked = False
        CheckBox1.Hide()
        ' The checkbox starts unchecked and hidden for every codec, and is shown and checked only
        ' for hevc.
        If Form6.DomainUpDown1.SelectedItem.contains("hevc") Then
            CheckBox1.Checked = True
            CheckBox1.Show()
        End If
    End Sub
    Private Sub End_controls()
        If CheckBox1.Checked = False Then
            ' The result is the level plus "?" or "?1", so "4.1" unchecked gives "4.1?" and
            ' checked gives "4.1?1".
            Form6.level_tier = DomainUpDown1.SelectedItem & "?"
        Else
            Form6.level_tier = DomainUpDown1.SelectedItem & "?1"
        End If
        Dispose()
    End Sub

    Private Sub DUD1_populate()
        DomainUpDown1.Items.Clear()
        DomainUpDown1.Items.Add("auto")
        DomainUpDown1.Items.Add("1.0")
        DomainUpDown1.Items.Add("2.0")
        DomainUpDown1.Items.Add("2.1")
        DomainUpDown1.Items.Add("3.0")
        DomainUpDown1.Items.Add("3.1")
        DomainUpDown1.Items.Add("4.0")
        DomainUpDown1.Items.Add("4.1")
        DomainUpDown1.Items.Add("5.0")
        DomainUpDown1.Items.Add("5.1")
        DomainUpDown1.Items.Add("5.2")
        DomainUpDown1.Items.Add("6.0")
        DomainUpDown1.Items.Add("6.1")
        DomainUpDown1.Items.Add("6.2")
        ' Index 0 makes "auto" the default each time the dialog loads.
        DomainUpDown1.SelectedItem = DomainUpDown1.Items(0)
    End Sub
End Class
End Namespace
