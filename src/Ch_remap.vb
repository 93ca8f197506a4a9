Namespace clever_FFmpeg_GUI
Public Class Ch_remap
    Public active_ch As Integer = 1 ' channel set now, 1-based
    Public customs As String = "" ' one formula per output channel, each ending in "?"

    Private Sub Ch_remap_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False
    End Sub

    ' Asks for the formula of each output channel in turn
    Private Sub Ch_remap_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        customs = ""
        For i As Integer = 1 To Form4.proc_audio_channels
            active_ch = i
            Chl_cs.ShowDialog(Me)
        Next
        ' Chl_cs disposes itself, which on Mono leaves this dialog disabled
        Me.Enabled = True
        Label1.Text = ""
        For i As Integer = 0 To customs.Split("?"c).Length - 2
            Label1.Text &= "Channel " & (i + 1) & " <- " & customs.Split("?"c)(i) & vbCrLf
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form4.channels_remapped = 1
        Form4.Label21.Show()
        Me.Close()
    End Sub
End Class
End Namespace
