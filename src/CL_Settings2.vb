Namespace clever_FFmpeg_GUI
Public Class CL_Settings2
    Private Sub CL_Settings2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        Start_controls()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        End_controls()
        Me.Dispose()
    End Sub
    Private Sub Start_controls()
        ' Any change_destination other than 0 selects RadioButton2, so only 0 and 1 are expected.
        CheckBox1.Checked = (show_cmd = 1)
        If change_destination = 0 Then
            RadioButton1.Checked = True
        Else
            RadioButton2.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Writes the choices back into the shared globals, which Form4 (show_cmd) and
    ''' Form2.Source_select (change_destination) read. Only these two values are saved;
    ''' destination_folder is rebuilt from change_destination when a source is chosen.
    ''' </summary>
    Private Sub End_controls()
        If CheckBox1.Checked = True Then show_cmd = 1 Else show_cmd = 0
        If RadioButton2.Checked = True Then
            change_destination = 1
            ' As CL_Settings.Button3 expects: destination_folder = source_folder means beside the source.
            destination_folder = source_folder
        Else
            change_destination = 0
            destination_folder = target_folder
        End If
        ' Saved like the other settings, so the next start uses them.
        My.Settings.show_cmd = show_cmd
        My.Settings.change_destination = change_destination
        My.Settings.Save()
    End Sub
End Class
End Namespace
