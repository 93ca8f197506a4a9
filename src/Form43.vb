' Lets the user pick a level from a fixed list and, when Form6's selected item contains "hevc",
' also a checkbox option. On close it writes the choice back to Form6.level_tier and disposes
' itself.
Namespace clever_FFmpeg_GUI
Public Class Form43
    Private Sub Form43_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        Start_controls()
    End Sub
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        End_controls()
    End Sub
    Private Sub Start_controls()
        ' The list is rebuilt on every load, so the dialog always opens at "auto" and never at an
        ' earlier choice.
        DUD1_populate()
        CheckBox1.Checked = False
        CheckBox1.Hide()
        ' The checkbox is reset to hidden and unchecked first, so only an "hevc" selection shows
        ' it, and it then starts checked.
        If Form6.DomainUpDown1.SelectedItem.contains("hevc") Then
            CheckBox1.Checked = True
            CheckBox1.Show()
        End If
    End Sub
    Private Sub End_controls()
        ' Picking "4.1" gives "4.1?" when the checkbox is unchecked and "4.1?1" when it is
        ' checked.
        If CheckBox1.Checked = False Then
            Form6.level_tier = DomainUpDown1.SelectedItem & "?"
        Else
            Form6.level_tier = DomainUpDown1.SelectedItem & "?1"
        End If
        Me.Dispose()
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
        DomainUpDown1.SelectedItem = DomainUpDown1.Items(0) 'auto
    End Sub
End Class
End Namespace
