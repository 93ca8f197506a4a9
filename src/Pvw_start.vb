Namespace clever_FFmpeg_GUI
''' <summary>
''' Start of the chapters preview: sets pl_start ("hh:mm:ss", as ffplay -ss takes it) and ast
''' (" -ast N", one of A_streams). Opened by Chapters_form at form_pos.
''' </summary>
Public Class Pvw_start
    ''' <summary>
    ''' Runs at every showing: the dialog is closed, not disposed, since Mono leaves the owner
    ''' disabled when a modal dialog disposes itself.
    ''' </summary>
    Private Sub Pvw_start_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        Me.Location = New Point(form_pos.Split("?")(0), form_pos.Split("?")(1))
        Call Start_controls()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call End_controls()
        Me.Close()
    End Sub
    Private Sub Start_controls()
        ' Mono's DomainUpDown keeps its SelectedIndex through Items.Clear(), and the next setting throws.
        DomainUpDown1.SelectedIndex = -1
        DomainUpDown1.Items.Clear()
        For Each a In A_streams.Split(",")
            If a <> "" Then DomainUpDown1.Items.Add(a)
        Next
        ' The stream chosen before stays selected.
        If ast <> "" AndAlso DomainUpDown1.Items.Contains(ast.Substring(6)) Then
            DomainUpDown1.SelectedItem = ast.Substring(6)
        Else
            DomainUpDown1.SelectedIndex = 0
        End If
        MaskedTextBox1.Text = "000000"
    End Sub
    Private Sub End_controls()
        pl_start = MaskedTextBox1.Text
        ast = " -ast " & DomainUpDown1.SelectedItem
    End Sub
End Class
End Namespace
